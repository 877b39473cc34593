''' <summary>
''' Fetches vendor records through JSONRequest on the "vendors" resource path and pushes them into
''' WinForms controls: a paged list view, a name-to-id combo box, and the edit form for one vendor.
''' Each method builds its own request, calls GetRecords or GetRecord, then reads JsonArray, JsonObj
''' or the paging fields. Any failure is rethrown as a plain Exception that carries only the
''' original message.
''' </summary>
Public Class Vendors
    Public Sub New()

    End Sub

    Public Sub ShowRecords(lbox As ListView, strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub


    Public Sub PopulateLstBox(lbox As ListView, strparams As String)
        Try
            ' Clearing first keeps count equal to the index of each newly added row, and the Tag
            ' assignment below depends on that.
            lbox.Items.Clear()

            Dim objReq As New JSONRequest With {.ResourcePath = "vendors"}
            objReq.GetRecords(strparams)
            Dim count As Integer = 0
            For Each item In objReq.JsonArray
                With lbox
                    .Items.Add(item("vendor_id"))
                    .Items(count).Tag = item("vendor_id")
                    ' Shading alternates from zero: rows 0, 2 and 4 are Gainsboro, and rows 1 and
                    ' 3 are White.
                    If count Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If
                    With .Items(.Items.Count - 1).SubItems
                        .Add(item("vendor_name"))
                        .Add(item("address_line_1"))
                        .Add(item("telephone"))
                    End With
                End With
                count += 1
            Next
            ' Paging state goes to the pagination control on frmmain.usrctrlexpenses; for example,
            ' page 2 of 5 sets the label to "Page 2 of 5".
            With frmmain.usrctrlexpenses.PaginationControl
                .UsrCtrl = frmmain.usrctrlexpenses
                .Page = objReq.JsonPage
                .TotalPages = objReq.JsonTotalPages
                .lblnavigation.Text = "Page " & objReq.JsonPage & " of " & objReq.JsonTotalPages
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub PopulateCombobox(cbox As ComboBox, strdefaultvalue As String)
        Try
            Dim objReq As New JSONRequest With {.ResourcePath = "vendors"}
            objReq.GetRecords("")
            Dim arrList As Array = objReq.JsonArray
            Dim items As New Dictionary(Of String, Integer)()

            ' The default entry maps to 0. A vendor name equal to it, or a repeated name, makes
            ' Dictionary.Add throw and stops the combo box from being bound.
            items.Add(strdefaultvalue, 0)
            For Each item In arrList
                items.Add(item("vendor_name"), item("vendor_id"))
            Next
            With cbox
                .DisplayMember = "Key"
                .ValueMember = "Value"
                .DataSource = New BindingSource(items, Nothing)
                .Text = strdefaultvalue
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub EditRecord(ResourceId As Double)
        Try
            Dim objReq As New JSONRequest With {.ResourcePath = "vendors"}
            objReq.GetRecord(ResourceId)

            ' The form is shown before its fields are filled. The &UPDATE caption makes Alt+U the
            ' button's access key, and ResourceId takes the vendor_id from the returned record.
            With frmcreatevendor
                .Show()
                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update Vendors"
                .ResourceId = objReq.JsonObj("vendor_id")
                .txtvendorname.Text = objReq.JsonObj("vendor_name")
                .cbovendortypes.Text = objReq.JsonObj("vendor_type_name")
                .txtaddressline1.Text = objReq.JsonObj("address_line_1")
                .txtaddressline2.Text = objReq.JsonObj("address_line_2")
                .txtstate.Text = objReq.JsonObj("state")
                .txttown.Text = objReq.JsonObj("city")
                .txtpostcode.Text = objReq.JsonObj("zip")
                .txtphone.Text = objReq.JsonObj("telephone")
                .txtemailaddress.Text = objReq.JsonObj("email_address")
                .cbocountries.Text = objReq.JsonObj("country_name")
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
