' Reads shares products from the "shares_products" resource for a paged ListView, a cached
' ComboBox list and an edit screen filled from one record. GetProduct keeps a single record in the
' Product field for other code to read. The combo list is held in the process-wide MemoryCache for
' 300 seconds, so products added in that window appear only after it expires. Every method
' rethrows a failure as a plain Exception that carries only the original message.
Imports System.Drawing
Imports System.Runtime.Caching
Imports System.Web.Script.Serialization
Imports System.Web.Script.Services
Imports System.Windows.Forms.ListView


Public Class SharesProducts
    Public JsonObj, Product
    Public Sub ShowRecords(ByVal lbox As System.Windows.Forms.ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub
    ''' <summary>
    ''' Fetches one record by id and stores it in Product, replacing whatever an earlier call left
    ''' there.
    ''' </summary>
    Sub GetProduct(ByVal ResourceId As Double)
        Try
            Dim jsn As New JSONRequest
            jsn.ResourcePath = "shares_products"
            jsn.GetRecord(ResourceId)
            Product = jsn.JsonObj
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Sub PopulateLstBox(ByVal lbox As System.Windows.Forms.ListView, ByVal strparams As String)

        Try
            lbox.Items.Clear()

            Dim jsn As New JSONRequest
            jsn.ResourcePath = "shares_products"
            jsn.GetRecords(strparams)

            ' The list was cleared above, so idx matches the index of the row just added, and the
            ' Tag lands on that row.
            Dim idx = 0
            For Each itm In jsn.JsonArray
                lbox.Items.Add(itm("product_name"))
                lbox.Items(idx).Tag = itm("product_id")

                If idx Mod 2 = 0 Then
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.Gainsboro
                Else
                    lbox.Items(lbox.Items.Count - 1).BackColor = Color.White
                End If

                With lbox.Items(lbox.Items.Count - 1).SubItems
                    .Add(itm("product_description"))
                    ' Price and currency are shown as received, without number formatting.
                    .Add(itm("current_price"))
                    .Add(itm("currency_code"))

                End With

                idx += 1

            Next

            With frmmain.usrctrlbankproducts.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlbankproducts
                .Page = jsn.JsonPage
                .TotalPages = jsn.JsonTotalPages
                .lblnavigation.Text = "Page " & jsn.JsonPage & " of " & jsn.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub
    Sub PopulateCombobox(ByVal cbox As System.Windows.Forms.ComboBox, ByVal strdefaultvalue As String)
        Try

            Dim jsnarr As Array
            Dim strObject As ObjectCache = MemoryCache.Default
            ' The first call fetches only ids and names sorted by name and caches the array, and
            ' later calls within 300 seconds reuse it without a request.
            If strObject("shares_products") Is Nothing Then
                Dim jsn As New JSONRequest
                jsn.ResourcePath = "shares_products"
                jsn.GetRecords("&per_page=-1&fields=product_id, product_name&sort=product_name")
                jsnarr = jsn.JsonArray
                Dim strCacheItemPolicy As New CacheItemPolicy
                strCacheItemPolicy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(300)
                strObject.Add("shares_products", jsnarr, strCacheItemPolicy)
            Else
                jsnarr = strObject("shares_products")
            End If
            ' The default text maps to 0 and is added first, so it heads the list. Dictionary.Add
            ' throws on a repeated key, so two products with the same name, or one named like the
            ' default text, make the method fail.
            Dim kvp As New Dictionary(Of String, Integer)
            kvp.Add(strdefaultvalue, 0)
            For Each itm In jsnarr
                kvp.Add(itm("product_name"), itm("product_id"))
            Next
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            ' The BindingSource exposes each KeyValuePair, so the Key is displayed and the Value
            ' is returned as SelectedValue.
            Dim rs As New BindingSource(kvp, Nothing)
            cbox.DataSource = rs
            cbox.Text = strdefaultvalue
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Sub EditRecord(ByVal ResourceId As Double)
        Try
            Dim jsn As New JSONRequest
            jsn.ResourcePath = "shares_products"
            jsn.GetRecord(ResourceId)

            With frmmain.usrctrlcreatesharesproduct
                .lbluititle.Text = "Update Shares Product"
                ' LoadDefaults runs before the record's values are written, so the record's values
                ' are the ones left on screen.
                .LoadDefaults()
                frmmain.lblnavigation.Text = "Home ➤ Settings ➤ Products ➤ Update Shares Product"
                .btnsave.Text = "&UPDATE"
                .lbluititle.Text = "Update Shares Product"
                .ResourceId = jsn.JsonObj("product_id")

                .txtproductname.Text = jsn.JsonObj("product_name")
                .txtdescription.Text = jsn.JsonObj("product_description")
                .txtdormancyperiod.Text = jsn.JsonObj("dormancy_period")
                ' Passing through CDbl normalises the number, so a stored "10.00" shows as "10".
                .txtminsharesperclient.Text = CDbl(jsn.JsonObj("min_shares_per_client"))
                .txtmaxsharesperclient.Text = CDbl(jsn.JsonObj("max_shares_per_client"))
                .txtcurrentprice.Text = CDbl(jsn.JsonObj("current_price"))
                .txtfacevalue.Text = CDbl(jsn.JsonObj("face_value"))
                .cbocurrencies.Text = jsn.JsonObj("currency_code")
                For Each itm In jsn.JsonObj("accounting_mappings")
                    ' Only the "SHARES CONTROL" mapping sets the GL account, and if several match,
                    ' the last one wins.
                    If (itm("mapping_name") = "SHARES CONTROL") Then
                        .cboglaccounts.SelectedValue = itm("gl_account_id")
                    End If
                Next

                ' Each charge in the record checks every list entry whose tag equals it, and
                ' entries with no match keep their current checked state.
                For Each itm In jsn.JsonObj("charges")
                    For Each chkbox In frmmain.usrctrlcreatesharesproduct.lstrecords.Items
                        If (itm = chkbox.tag) Then
                            chkbox.Checked = True
                        End If
                    Next
                Next

                .BringToFront()
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub
End Class
