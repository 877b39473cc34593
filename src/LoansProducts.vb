''' <summary>
''' Reads loan products through JSONRequest on the "loans_products" resource and pushes them into
''' the UI in four ways. It can list a page of products in a ListView, or fill a ComboBox with
''' name/id pairs kept in MemoryCache.Default for 300 seconds. It can store one product in Product,
''' or load one product into frmMain.usrctrlcreateloanproduct for editing. Paging state from the
''' list request goes to frmMain.usrctrlbankproducts' pagination control. Every method rethrows any
''' failure as a new Exception carrying only the original message.
''' </summary>
Public Class LoansProducts

    Public JsonObj As Object
    Public Product As Object
    Public Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    ''' <summary>
    ''' Overwrites Product with the fetched record on every call, so it holds only the last product
    ''' requested.
    ''' </summary>
    Sub GetProduct(ResourceId As Double)
        Try
            Dim JReq = New JSONRequest With {.ResourcePath = "loans_products"}
            JReq.GetRecord(ResourceId)
            Product = JReq.JsonObj
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            lbox.Items.Clear()

            Dim JReq = New JSONRequest With {.ResourcePath = "loans_products"}
            JReq.GetRecords(strparams)

            Dim p As Integer = 0
            For Each j In JReq.JsonArray
                With lbox
                    .Items.Add(j("product_name"))
                    ' The list is cleared first, so p matches the index of the row just added.
                    .Items(p).Tag = j("product_id")
                    If p Mod 2 = 0 Then .Items(.Items.Count - 1).BackColor = Color.Gainsboro Else .Items(.Items.Count - 1).BackColor = Color.White
                    With .Items(.Items.Count - 1).SubItems
                        .Add(j("product_description"))

                        'Currency & Principal

                        .Add(j("currency_code") & " " & Format(CDbl(j("max_principal")), "#,##0.00"))

                        'Interest Rates

                        .Add(Format(CDbl(j("min_annual_interest_rate")), "#,##0.00") & " - " & Format(CDbl(j("max_annual_interest_rate")), "#,##0.00") & "%")

                        'Repayments

                        Dim repayfrequency As String = ""
                        ' Any frequency other than MONTHLY or WEEKLY is labelled bi-weekly. For
                        ' example, MONTHLY with 6 and 24 repayments shows "6 - 24 MONTHS".
                        If j("repayment_frequency") = "MONTHLY" Then
                            repayfrequency = "MONTHS"
                        ElseIf j("repayment_frequency") = "WEEKLY" Then
                            repayfrequency = "WEEKS"
                        Else
                            repayfrequency = "BI-WEEKLY PAYMENTS"

                        End If
                        .Add(j("min_repayments") & " - " & j("max_repayments") & " " & repayfrequency)

                        .Add(j("currency_code"))

                    End With

                End With
                p += 1
            Next
            ' The paging values come from the same request that filled the list, so the label
            ' always matches the rows shown.
            With frmMain.usrctrlbankproducts.usrctrlpagination
                .UsrCtrl = frmMain.usrctrlbankproducts
                .Page = JReq.JsonPage
                .TotalPages = JReq.JsonTotalPages
                .lblnavigation.Text = "Page " & JReq.JsonPage & " of " & JReq.JsonTotalPages
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub

    Sub PopulateCombobox(cbox As ComboBox, strdefaultvalue As String)

        Try
            Dim jsondata As Array
            Dim cachedvalue As System.Runtime.Caching.ObjectCache
            cachedvalue = System.Runtime.Caching.MemoryCache.Default

            ' The cache key is process-wide, so any caller within the 300 seconds gets the same
            ' product array without a new request.
            If cachedvalue("loans_products") Is Nothing Then


                Dim JReq = New JSONRequest With {.ResourcePath = "loans_products"}
                ' per_page=-1 asks for all products in one page, limited to id and name and sorted
                ' by name.
                JReq.GetRecords("&per_page=-1&fields=product_id, product_name&sort=product_name")
                jsondata = JReq.JsonArray

                '*********setting cache
                Dim cachedvalue_policy As New System.Runtime.Caching.CacheItemPolicy()
                ' Absolute expiration means the entry is dropped 300 seconds after it is added,
                ' however often it is read.
                cachedvalue_policy.AbsoluteExpiration = System.DateTimeOffset.Now.AddSeconds(300)
                cachedvalue.Add("loans_products", jsondata, cachedvalue_policy)
            Else
                jsondata = cachedvalue("loans_products")
            End If

            ' The default text maps to value 0. Dictionary.Add throws if two products share a name
            ' or a name equals the default text, and that fails the whole fill.
            Dim data_source As New Dictionary(Of String, Integer)
            data_source.Add(strdefaultvalue, 0)
            For Each i In jsondata
                data_source.Add(i("product_name"), i("product_id"))
            Next
            With cbox

                .DisplayMember = "Key"
                .ValueMember = "Value"

                ' The BindingSource exposes the dictionary's KeyValuePair entries, so the combobox
                ' shows Key (name) and returns Value (id).
                .DataSource = New BindingSource(data_source, Nothing)

                .Text = strdefaultvalue
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the shared create-product control with one product, switches it to update mode, and
    ''' brings it to the front.
    ''' </summary>
    Sub EditRecord(ResourceId As Double)
        Try
            Dim jsonReq = New JSONRequest With {.ResourcePath = "loans_products"}
            jsonReq.GetRecord(ResourceId)

            Dim p = frmMain.usrctrlcreateloanproduct
            With p
                .ResourceId = jsonReq.JsonObj("product_id")
                .lbluititle.Text = "Update Loan Product"
                .btnsave.Text = "&UPDATE"
                ' LoadDefaults runs after ResourceId and the titles are set but before any field
                ' is filled from the record.
                .LoadDefaults()

                '___________populate form fields__________________   
                .txtproductname.Text = jsonReq.JsonObj("product_name")
                .txtdescription.Text = jsonReq.JsonObj("product_description")
                .txtgraceperiod.Text = jsonReq.JsonObj("grace_period")
                .cborepaymentfrequency.Text = jsonReq.JsonObj("repayment_frequency")
                .cbointeresttype.Text = jsonReq.JsonObj("interest_type")

                'Loan Principal

                .txtdefaultprincipal.Text = Format(CDbl(jsonReq.JsonObj("default_principal")), "#,##0.00")
                .txtminprincipal.Text = Format(CDbl(jsonReq.JsonObj("min_principal")), "#,##0.00")
                .txtmaxprincipal.Text = Format(CDbl(jsonReq.JsonObj("max_principal")), "#,##0.00")

                'Loan Repayments

                .txtdefaultrepayments.Text = jsonReq.JsonObj("default_repayments")
                .txtminrepayments.Text = jsonReq.JsonObj("min_repayments")
                .txtmaxrepayments.Text = jsonReq.JsonObj("max_repayments")

                'Loan Interest Rate

                .txtdefaultinterestrate.Text = Format(CDbl(jsonReq.JsonObj("default_annual_interest_rate")), "#,##0.00")
                .txtmininterestrate.Text = Format(CDbl(jsonReq.JsonObj("min_annual_interest_rate")), "#,##0.00")
                .txtmaxinterestrate.Text = Format(CDbl(jsonReq.JsonObj("max_annual_interest_rate")), "#,##0.00")


                ' Only the exact value "Y" checks the box; any other value clears it.
                If jsonReq.JsonObj("can_waive_interest") = "Y" Then
                    .chkwaiveinterestonearlyrepayment.Checked = True
                Else
                    .chkwaiveinterestonearlyrepayment.Checked = False
                End If

                .cbocurrencies.Text = jsonReq.JsonObj("currency_code")

                For Each x In jsonReq.JsonObj("accounting_mappings")
                    ' The combobox values must match gl_account_id; unmatched mappings are
                    ' ignored.
                    If x("mapping_name") = "LOAN PORTFOLIO" Then .cboloanportfolioglaccount.SelectedValue = x("gl_account_id")
                    If x("mapping_name") = "INTEREST INCOME" Then .cbointerestincomeglaccount.SelectedValue = x("gl_account_id")
                Next


                ' Each charge id in the product is compared with the Tag of every row already in
                ' lstrecords, and matching rows are checked. Rows that don't match are left as
                ' they were.
                For Each chrg In jsonReq.JsonObj("charges")

                    For Each j As Object In frmMain.usrctrlcreateloanproduct.lstrecords.Items
                        If chrg = j.tag Then j.Checked = True
                    Next

                Next
                .BringToFront()
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try

    End Sub
End Class
