''' <summary>
''' A user control that lists client records in a list view, filtered by office, account status and
''' search text, and pages through them. LoadDefaults sizes the columns and fills both combo boxes
''' while BlnReady is False, so the combo change handlers do not fetch yet. GetRecords builds the
''' query string, fills the list and then sets BlnReady to True. A filter change, Enter in the
''' search box, the search button and a cleared box each reset the page to 1 before fetching. The
''' Tag of the selected list item carries the record id that edit, delete and the account view use.
''' </summary>
Public Class usrctrlclients

    ''' <summary>
    ''' Gates the combo SelectedIndexChanged handlers, so filling or presetting the combos in
    ''' LoadDefaults does not start a fetch.
    ''' </summary>
    Public BlnReady As Boolean = False

    Private Sub txttooltip_GotFocus(sender As Object, e As EventArgs)
        txtsearch.Focus()
    End Sub

    Public Sub LoadDefaults()
        Try
            PaginationControl.Page = 1
            BlnReady = False


            ' 100 goes to the fixed first column and another 20 is held back, and the rest is
            ' split 20/40/20/20. For example, a 620-wide list leaves 500, so the widths are 100,
            ' 100, 200, 100 and 100.
            Dim dblListViewWidth As Double = lstrecords.Width - 20 - 100

            lstrecords.Columns.Item(0).Width = 100
            lstrecords.Columns.Item(1).Width = 0.2 * dblListViewWidth
            lstrecords.Columns.Item(2).Width = 0.4 * dblListViewWidth
            lstrecords.Columns.Item(3).Width = 0.2 * dblListViewWidth
            lstrecords.Columns.Item(4).Width = 0.2 * dblListViewWidth

            Dim l_objoffice As Offices = New Offices
            l_objoffice.PopulateCombobox(cbooffices, "ALL OFFICES")

            Dim l_objtypes As StatusTypes = New StatusTypes
            l_objtypes.PopulateStatusCombobox(cboaccountstatus, "ALL STATUSES", "CLIENTS")
            ' BlnReady is still False here, so selecting ACTIVE fetches nothing; LoadDefaults
            ' never loads records itself.
            cboaccountstatus.Text = "ACTIVE"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Public Sub GetRecords()
        Try
            Dim l_objrecords As Clients = New Clients
            Dim strparameters As String = ""

            ' Each fragment starts with "&". An empty search box adds no search term, but the page
            ' number and field list are always sent.
            If txtsearch.Text <> "" Then strparameters += "&search=" + urlencode(txtsearch.Text)
            strparameters += "&page=" + urlencode(PaginationControl.Page)
            strparameters += "&fields=" + urlencode("client_id, office_name, client_type_id, first_name, middle_name, last_name, business_name, telephone, status_type_name")

            ' "ALL OFFICES", "ALL STATUSES" or empty text mean no filter. Otherwise the combo's
            ' SelectedValue id is sent, so an office whose value is 3 adds "&office_id=3".
            If cbooffices.Text <> "ALL OFFICES" And cbooffices.Text <> "" Then strparameters += "&office_id=" + urlencode(cbooffices.SelectedValue.ToString)
            If cboaccountstatus.Text <> "ALL STATUSES" And cboaccountstatus.Text <> "" Then strparameters += "&status_type_id=" + urlencode(cboaccountstatus.SelectedValue.ToString)

            l_objrecords.ShowRecords(lstrecords, strparameters)
            ' Set only after ShowRecords returns. If it throws, the catch block shows the message
            ' and the flag keeps its previous value.
            BlnReady = True
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub


    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        Try
            ' Disposing the default form instance makes the next access build a new one, so the
            ' dialog opens with fresh fields each time.
            frmcreateclient.Dispose()
            frmcreateclient.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub cbooffices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbooffices.SelectedIndexChanged
        Try
            If BlnReady = True Then
                PaginationControl.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub cboaccountstatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboaccountstatus.SelectedIndexChanged
        Try
            If BlnReady = True Then
                PaginationControl.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ctxmnu.Show(Cursor.Position)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub


    Public Sub EditRecord()
        Try
            If lstrecords.SelectedItems.Count > 0 Then
                Dim l_objrecords As New Clients
                ' The Tag of the first selected item is passed on as the record id.
                l_objrecords.EditRecord(lstrecords.SelectedItems.Item(0).Tag)
            Else
                MsgBox("Please select a record to edit", vbOKOnly + vbCritical, "Error")
                lstrecords.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub mnueditrecord_Click(sender As Object, e As EventArgs) Handles mnueditrecord.Click
        EditRecord()
    End Sub

    Private Sub txtsearchplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub
    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        Try
            ' Clearing the box reloads the unfiltered list. Typed text is searched on Enter or with the
            ' magnifier.
            If txtsearch.Text = "" Then
                txtsearchplaceholder.Visible = True
                PaginationControl.Page = 1
                GetRecords()
            Else
                txtsearchplaceholder.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PaginationControl.Page = 1
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        PaginationControl.Page = 1
        GetRecords()
    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        Try
            ' With no item selected, Item(0) throws, and the catch block reports it in a message
            ' box.
            With frmmain.usrctrlclientaccount
                .ResourceId = lstrecords.SelectedItems.Item(0).Tag
                .LoadAccounts()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub mnudeleterecord_Click(sender As Object, e As EventArgs) Handles mnudeleterecord.Click
        Try
            If MsgBox("Are you sure that you want to delete the record?", vbQuestion + vbYesNo, "Confirm") = vbYes Then
                Dim l_objrequest As JSONRequest = New JSONRequest
                l_objrequest.ResourcePath = "clients"
                ' Deletes only the first selected item. If the user declines the confirmation,
                ' nothing is sent.
                l_objrequest.DeleteRecord(lstrecords.SelectedItems(0).Tag)
                ' The title carries the HTTP status code of the delete request, for example "200
                ' Success".
                MsgBox("The resource was deleted.", vbOKOnly + vbInformation, CStr(l_objrequest.HttpStatusCode) + " Success")
                ' Reloads with the current page and filters still in place, because the page is
                ' not reset here.
                GetRecords()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub
End Class
