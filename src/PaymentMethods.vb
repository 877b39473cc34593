' Loads list, combo and single-record data through JSONRequest and shows it in WinForms controls.
' PopulateLstBox fills a striped ListView from the "banks" resource and passes the page and
' total-page values to the pagination control on Frmmain's expenses user control. PopulateCombobox
' and GetRecord read "payment_methods" through the shared MemoryCache. They cache the whole list
' for ten minutes and each single record for three minutes, under a key built from its id.
' EditRecord opens the vendor form in update mode, filled from the "vendors" resource.
Imports System.Runtime.Caching

Public Class PaymentMethods
    ''' <summary>
    ''' This field is untyped and holds the record last loaded by GetRecord, whether that record was
    ''' fetched or taken from the cache.
    ''' </summary>
    Public JsonObj
    Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub

    Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            lbox.Items.Clear()
            Dim o As New JSONRequest
            o.ResourcePath = "banks"
            o.GetRecords(strparams)
            Dim row As Integer = 0

            For Each item In o.JsonArray
                With lbox
                    ' The vendor id fills both the first column and the item's Tag, so the id can
                    ' be read back from a selected item.
                    .Items.Add(item("vendor_id"))
                    .Items(row).Tag = item("vendor_id")
                    ' Even rows are Gainsboro and odd rows White; for example, row 0 is grey and
                    ' row 1 is white.
                    If (row Mod 2 = 0) Then
                        .Items.Item(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items.Item(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items.Item(.Items.Count - 1).SubItems
                        .Add(item("vendor_name"))
                        .Add(item("address_line_1"))
                        .Add(item("telephone"))
                    End With
                End With
                row = row + 1
            Next

            With Frmmain.usrctrlexpenses.PaginationControl
                .UsrCtrl = Frmmain.usrctrlexpenses
                .Page = o.JsonPage
                .TotalPages = o.JsonTotalPages
                .lblnavigation.Text = "Page " & o.JsonPage & " of " & o.JsonTotalPages
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Sub PopulateCombobox(cbox As ComboBox, strdefaultvalue As String)
        Try
            Dim result As Array
            Dim cache As ObjectCache = MemoryCache.Default

            If cache("payment_methods") Is Nothing Then
                Dim o As New JSONRequest
                o.ResourcePath = "payment_methods"
                ' An empty query string requests the resource with no extra parameters.
                o.GetRecords("")
                result = o.JsonArray
                Dim policy As New CacheItemPolicy
                ' The list stays cached for 600 seconds from when it was added, regardless of how
                ' often it is read.
                policy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(600)
                cache.Add("payment_methods", result, policy)
            Else
                result = CType(cache("payment_methods"), System.Array)
            End If

            Dim dic As New Dictionary(Of String, Integer)
            ' The default entry maps to 0; a payment method name that repeats, or equals the
            ' default text, makes Dictionary.Add throw.
            dic.Add(strdefaultvalue, 0)
            For Each o As Object In result
                dic.Add(o("payment_method_name"), o("payment_method_id"))
            Next
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            ' The BindingSource exposes KeyValuePair items, so the name is displayed and the id is
            ' the SelectedValue.
            cbox.DataSource = New BindingSource(dic, Nothing)
            cbox.Text = strdefaultvalue
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Sub EditRecord(ResourceId As Double)
        Try
            Dim obj As New JSONRequest
            obj.ResourcePath = "vendors"
            obj.GetRecord(ResourceId)

            With FrmCreateVendor
                .Show()
                .btnsave.Text = "&Update"
                .lblformtitlebar.Text = "Update Vendors"
                ' The form's ResourceId comes from the returned record's vendor_id, not from the
                ' Double argument.
                .ResourceId = obj.JsonObj("vendor_id")
                .txtvendorname.Text = obj.JsonObj("vendor_name")
                .txtaddressline1.Text = obj.JsonObj("address_line_1")
                .txtaddressline2.Text = obj.JsonObj("address_line_2")
                .txtstate.Text = obj.JsonObj("state")
                .txttown.Text = obj.JsonObj("city")
                .txtpostcode.Text = obj.JsonObj("zip")
                .txtphone.Text = obj.JsonObj("telephone")
                .cbocountries.Text = obj.JsonObj("country_name")
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Sub GetRecord(ResourceId)

        Try

            Dim result
            Dim cache As ObjectCache = MemoryCache.Default
            ' Each record has its own key, made by appending the id; id 7 gives
            ' "payment_methods7", separate from the list's "payment_methods" key.
            If cache("payment_methods" & ResourceId) Is Nothing Then
                Dim o As New JSONRequest
                o.ResourcePath = "payment_methods"
                o.GetRecord(ResourceId)
                result = o.JsonObj
                Dim policy As New CacheItemPolicy
                ' Single records expire 180 seconds after caching, sooner than the ten-minute
                ' list.
                policy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(180)
                cache.Add("payment_methods" & ResourceId, result, policy)
            Else
                result = cache("payment_methods" & ResourceId)
            End If

            ' JsonObj is set only when no exception occurs, so after a failure it keeps its
            ' earlier value.
            JsonObj = result

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
