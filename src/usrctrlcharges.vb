''' <summary>
''' A user control that lists charge records in a list view and fetches them again when the search
''' text, the charge-type filter or the applies-to filter changes, or when Button4 is pressed.
''' GetRecords builds a query string from those inputs and the pagination control's page, then
''' passes it with the list view to Charges.ShowRecords. BlnReady stays False until the first fetch
''' succeeds, so the combo box handlers do nothing before then, such as while LoadDefaults assigns
''' their starting text. Edits go through Charges.EditRecord, and deletes go through JSONRequest on
''' the "charges" resource followed by a reload.
''' </summary>
Public Class usrctrlcharges
    Private Page As Double = 1
    Private BlnReady As Boolean = False
    Private Sub txttooltip_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub

    Public Sub LoadDefaults()
        Try

            ' The five fractions add up to 1.0, so the columns share the width left after taking
            ' 20 off. For example, a list 520 wide gives 500, split as 150, 75, 50, 75 and 150.
            Dim ParentWidth As Double = lstrecords.Width - 20

            With lstrecords
                .Columns.Item(0).Width = 0.3 * ParentWidth
                .Columns.Item(1).Width = 0.15 * ParentWidth
                .Columns.Item(2).Width = 0.1 * ParentWidth
                .Columns.Item(3).Width = 0.15 * ParentWidth
                .Columns.Item(4).Width = 0.3 * ParentWidth

            End With

            ' These two values are the "no filter" sentinels that GetRecords checks for, so no
            ' filter parameter is sent at start.
            cboappliesto.Text = "ALL"
            cbochargetype.Text = "ALL TYPES"

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    Public Sub GetRecords()
        Try
            Dim objcharges As New Charges

            ' Each parameter is prefixed with "&" and the page is always sent. For example, search
            ' "tax" on page 2 with both filters at their sentinels gives "&search=tax&page=2".
            Dim PATH As String = ""

            If txtsearch.Text <> "" Then
                PATH &= "&search=" & urlencode(txtsearch.Text)
            End If
            PATH &= "&page=" & urlencode(usrctrlpagination.Page)
            If cbochargetype.Text <> "ALL TYPES" And cbochargetype.Text <> "" Then
                PATH &= "&charge_type=" & urlencode(cbochargetype.Text)
            End If

            If cboappliesto.Text <> "ALL" And cboappliesto.Text <> "" Then
                PATH &= "&applies_to=" & urlencode(cboappliesto.Text)
            End If

            objcharges.ShowRecords(lstrecords, PATH)
            ' This is set only after ShowRecords returns without throwing.
            BlnReady = True

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        ' Disposing the VB default instance first makes ShowDialog open a newly created form, so
        ' nothing is left over from an earlier dialog.
        frmcreatecharge.Dispose()
        frmcreatecharge.ShowDialog()

    End Sub
    Private Sub cboappliesto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboappliesto.SelectedIndexChanged
        Try
            If BlnReady Then
                ' A changed filter gives a different result set, so paging starts again at 1.
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    Private Sub cbochargetype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbochargetype.SelectedIndexChanged
        Try
            If BlnReady Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub


    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        If e.Button = MouseButtons.Right Then
            ctxmnu.Show(Cursor.Position)
        End If
    End Sub

    Private Sub mnueditrecord_Click(sender As Object, e As EventArgs) Handles mnueditrecord.Click
        EditRecord()
    End Sub

    Public Sub EditRecord()
        Try
            ' Only the first selected item is used, and its Tag identifies the record.
            If lstrecords.SelectedItems.Count > 0 Then
                Dim objrecords As New Charges
                objrecords.EditRecord(lstrecords.SelectedItems(0).Tag)
            Else
                MsgBox("Please select a record to edit", vbCritical, "Error")
                lstrecords.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub mnudeleterecord_Click(sender As Object, e As EventArgs) Handles mnudeleterecord.Click
        Try

            If MsgBox("Are you sure that you want to delete the record?", vbQuestion + vbYesNo, "Confirm") = vbYes Then
                Dim Request As New JSONRequest
                Request.ResourcePath = "charges"
                Request.DeleteRecord(lstrecords.SelectedItems(0).Tag)
                ' The dialog title shows the HTTP status code that the delete request returned.
                MsgBox("The resource was deleted.", vbInformation, Request.HttpStatusCode & " Success")
                ' The reload keeps the current page and filters.
                GetRecords()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub txtsearchplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()

    End Sub
    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        Try
            ' Clearing the box shows the placeholder and reloads the unfiltered list from page 1.
            ' Non-empty text only triggers a fetch when Enter is pressed.
            If txtsearch.Text = "" Then
                txtsearchplaceholder.Visible = True
                usrctrlpagination.Page = 1
                GetRecords()
            Else
                txtsearchplaceholder.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                usrctrlpagination.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Refetches with the current filters, starting from page 1.
        usrctrlpagination.Page = 1
        GetRecords()
    End Sub
    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        ' A double-click does the same as the Edit menu item.
        EditRecord()
    End Sub


End Class
