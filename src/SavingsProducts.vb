' Loads savings products from the "savings_products" resource through JSONRequest for several
' screens. PopulateLstBox fills a paged ListView and updates the bank products pager on frmmain.
' PopulateCombobox fills a name-to-id combo box from a list kept in the default MemoryCache for
' 300 seconds. GetProduct stores one product in the Product field, and EditRecord fetches one
' product and copies its fields, accounting mappings and charges into the create-savings-product
' control, switching that control into update mode.
Imports System.Runtime.Caching

Public Class SavingsProducts
    ''' <summary>
    ''' This untyped field holds the JSON object last loaded by GetProduct.
    ''' </summary>
    Public Product

    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)

        PopulateLstBox(lbox, strparams)

    End Sub

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try

            lbox.Items.Clear()

            Dim Records As New JSONRequest
            Records.ResourcePath = "savings_products"
            Records.GetRecords(strparams)

            Dim intcounter As Integer = 0

            For Each record In Records.JsonArray

                lbox.Items.Add(record.Item("product_name"))

                ' The row shows the product name, while the Tag carries product_id.
                lbox.Items(intcounter).Tag = record("product_id")

                If intcounter Mod 2 = 0 Then
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.Gainsboro
                Else
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.White
                End If

                Dim subitems As ListViewItem.ListViewSubItemCollection = lbox.Items(lbox.Items.Count() - 1).SubItems
                subitems.Add(record.Item("product_description"))
                ' The rate is shown with a percent sign, so 12.5 becomes "12.5%".
                subitems.Add(record.Item("annual_interest_rate") & "%")
                subitems.Add(record.Item("currency_code"))

                subitems = Nothing
                intcounter += 1

            Next

            ' This is the same paging pattern as the transaction list, but it targets the bank
            ' products control.
            With frmmain.usrctrlbankproducts.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlbankproducts
                .Page = Records.JsonPage
                .TotalPages = Records.JsonTotalPages
                .lblnavigation.Text = "Page " & Records.JsonPage & " of " & Records.JsonTotalPages
            End With


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub


    Sub PopulateCombobox(ByVal cbox As ComboBox, ByVal strdefaultvalue As String)
        Try
            Dim cache As ObjectCache = MemoryCache.Default
            Dim RecordArray As Array

            ' The "savings_products" cache entry expires 300 seconds after it is added. Until then
            ' every combo box reuses that array, so new or renamed products do not appear before
            ' expiry.
            If cache("savings_products") Is Nothing Then

                Dim Records As New JSONRequest
                Records.ResourcePath = "savings_products"
                ' Only product_id and product_name are requested, sorted by product_name, which is
                ' also the order the combo box items take.
                Records.GetRecords("&per_page=-1&fields=product_id, product_name&sort=product_name")
                RecordArray = Records.JsonArray

                Dim CacheItemPolicy = New CacheItemPolicy()
                CacheItemPolicy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(300)
                cache.Add("savings_products", RecordArray, CacheItemPolicy)

            Else
                RecordArray = cache("savings_products")
            End If

            ' The default entry goes in first with value 0, so it appears at the top.
            ' Dictionary.Add throws on a repeated key, so two products with the same name, or a
            ' product named like the default text, end in the rethrown exception.
            Dim dict = New Dictionary(Of String, Integer)()
            dict.Add(strdefaultvalue, 0)

            For Each record In RecordArray
                dict.Add(record("product_name"), record("product_id"))
            Next

            ' The BindingSource enumerates KeyValuePair entries, so the product name is displayed
            ' and product_id is returned as SelectedValue.
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            cbox.DataSource = New BindingSource(dict, Nothing)

            ' Setting Text to the default string selects the placeholder entry at position 0.
            cbox.Text = strdefaultvalue


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Sub GetProduct(ResourceId As Double)
        Try

            Dim Prod As New JSONRequest
            Prod.ResourcePath = "savings_products"
            Prod.GetRecord(ResourceId)
            Product = Prod.JsonObj


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The product is fetched again instead of reusing the Product field.
    ''' </summary>
    Public Sub EditRecord(ResourceId As Double)
        Try

            Dim prodct As New JSONRequest
            prodct.ResourcePath = "savings_products"
            prodct.GetRecord(ResourceId)

            With frmmain.usrctrlcreatesavingsproduct

                ' LoadDefaults runs before any field is filled, so the values assigned below
                ' overwrite whatever it sets.
                .LoadDefaults()
                .lbluititle.Text = "Update Savings Product"
                frmmain.lblnavigation.Text = "Home > Savings Products > Edit Product"
                .btnsave.Text = "&UPDATE"

                .ResourceId = prodct.JsonObj("product_id")
                .txtproductname.Text = prodct.JsonObj("product_name")
                .txtdescription.Text = prodct.JsonObj("product_description")
                ' Numeric fields go through CDbl before being shown, so text such as "1500.00"
                ' appears as "1500".
                .txtmaxamountperwithdrawal.Text = CDbl(prodct.JsonObj("max_amount_per_withdrawal"))
                .txtminoperatingbalance.Text = CDbl(prodct.JsonObj("min_operating_balance"))
                .txtdormancyperiod.Text = prodct.JsonObj("dormancy_period")
                .txtannualinterestrate.Text = prodct.JsonObj("annual_interest_rate")
                .cbointerestcompoundingperiod.Text = prodct.JsonObj("interest_compounding_period")
                .cbointerestpostingperiod.Text = prodct.JsonObj("interest_posting_period")
                .cbointerestcalculationmethod.Text = prodct.JsonObj("interest_calculation_method")
                .txtmininterestearningbalance.Text = CDbl(prodct.JsonObj("min_interest_earning_balance"))
                .cbocurrencies.Text = prodct.JsonObj("currency_code")

                ' this loops acc mappings
                For Each accmap In prodct.JsonObj("accounting_mappings")

                    ' Only the "SAVINGS CONTROL" and "INTEREST EXPENSE" mappings are applied, and
                    ' any other mapping name is ignored.
                    If accmap("mapping_name") = "SAVINGS CONTROL" Then

                        .cbosavingscontrol.SelectedValue = accmap("gl_account_id")

                    End If


                    If accmap("mapping_name") = "INTEREST EXPENSE" Then

                        .cbointerestexpense.SelectedValue = accmap("gl_account_id")

                    End If

                Next

                'this loops charges
                For Each charge_id In prodct.JsonObj("charges")

                    ' Each charge id is compared with the Tag of every item in the charges list,
                    ' and matches are checked. Items that do not match are left in whatever state
                    ' they already had.
                    For Each mylist As Object In frmmain.usrctrlcreatesavingsproduct.lstrecords.Items
                        If charge_id = mylist.tag Then

                            mylist.Checked = True

                        End If

                    Next

                Next

                'bring control to front
                .BringToFront()

            End With


        Catch ex As Exception
            ' As in the other methods, only the message of the original exception reaches the
            ' caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
