''' <summary>
''' Shows system roles in a paged, searchable list and lets the user add, edit and delete them.
''' GetRecords builds a query from the search box and the pagination control's current page, then
''' passes it to SystemRoles.ShowRecords to fill lstrecords. Searching, pressing Enter and deleting
''' all reload the list through GetRecords, and a new search first resets to page 1. Edit and delete
''' act on the Tag of the first selected list item.
''' </summary>
Public Class usrctrlsystemroles
    ''' <summary>
    ''' Set True after each GetRecords attempt, on success and on failure alike.
    ''' </summary>
    Public BlnReady As Boolean = False
    Public Sub LoadDefaults()
        usrctrlpagination.Page = 1
        ' Splits the list width minus 20 in a 75/25 ratio; a 420-wide list gives columns of 300
        ' and 100.
        Dim dblListViewWidth As Double = lstrecords.Width - 20
        lstrecords.Columns(0).Width = 0.75 * dblListViewWidth
        lstrecords.Columns(1).Width = 0.25 * dblListViewWidth
    End Sub
    Private Sub btncreate_Click(sender As Object, e As EventArgs)
        frmcreaterole.Close()
        frmcreaterole.Show()
    End Sub
    Private Sub btnrefresh_Click(sender As Object, e As EventArgs)
        GetRecords()
    End Sub
    Public Sub GetRecords()
        Try
            ' Points the pagination control at the instance hosted on frmmain, so its page changes
            ' reload that list.
            usrctrlpagination.UsrCtrl = frmmain.usrctrlsystemroles
            Dim objSystemRoles As New SystemRoles
            Dim strQuery = ""
            If txtsearch.Text <> "" Then
                ' Each part starts with "&"; searching "admin" on page 2 gives
                ' "&search=admin&page=2".
                strQuery = strQuery & "&search=" & urlencode(txtsearch.Text)
            End If
            strQuery = strQuery & "&page=" & urlencode(usrctrlpagination.Page)
            objSystemRoles.ShowRecords(lstrecords, strQuery)
            BlnReady = True
        Catch ex As Exception
            ' Still marked ready after a failure, so the control does not stay blocked.
            BlnReady = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Public Sub EditRecord()
        Try
            If lstrecords.SelectedItems.Count > 0 Then
                Dim objSystemRoles As New SystemRoles
                objSystemRoles.EditRecord(lstrecords.SelectedItems(0).Tag)
            Else
                MsgBox("Please select a record to edit", MsgBoxStyle.Critical, "Error")
                lstrecords.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub btnsearch_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Restarts at page 1 so an old page number is not applied to the new filtered results.
        usrctrlpagination.Page = 1
        GetRecords()
    End Sub
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        ' Disposing the default form instance makes ShowDialog open a fresh instance.
        frmcreaterole.Dispose()
        frmcreaterole.ShowDialog()
    End Sub
    Private Sub txtsearchplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        ' The placeholder sits over the search box, so clicking it hands focus to the real input.
        txtsearch.Focus()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        If txtsearch.Text <> "" Then
            txtsearchplaceholder.Visible = False
        Else
            txtsearchplaceholder.Visible = True
        End If
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub mnueditrecord_Click(sender As Object, e As EventArgs) Handles mnueditrecord.Click
        EditRecord()
    End Sub

    Private Sub mnudeleterecord_Click(sender As Object, e As EventArgs) Handles mnudeleterecord.Click
        Try
            If lstrecords.SelectedItems.Count = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Critical, "Error")
                lstrecords.Focus()
                Exit Sub
            End If
            If MsgBox("Are you sure that you want to delete the record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                Dim objJSONRequest As New JSONRequest
                objJSONRequest.ResourcePath = "system_roles"
                ' Deletes by the selected item's Tag; the list is reloaded afterwards so the
                ' removed row disappears.
                objJSONRequest.DeleteRecord(lstrecords.SelectedItems(0).Tag)
                ' The dialog title shows the HTTP status code returned by the delete request.
                MsgBox("The resource was deleted", MsgBoxStyle.Information, objJSONRequest.HttpStatusCode & " Success")
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Opens the context menu at the mouse pointer's screen position.
            ctxmnu.Show(Cursor.Position)
        End If
    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        EditRecord()
    End Sub
End Class
