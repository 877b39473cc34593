''' <summary>
''' A user control that shows either journal entries or GL accounts in one list view and switches
''' between them by the ResourcePath string. Each Load method rebuilds the columns, moves the
''' highlight, resets to page 1 and clears the search. GetRecords then builds a query string from
''' the search text, selected office and page, and passes it to the matching record class to fill
''' the list. BlnReady stays False while the view is being set up and becomes True after a
''' successful fetch, so office changes only trigger a reload once the list is ready. Edit and
''' delete act on the Tag of the first selected row.
''' </summary>
Public Class usrctrlaccounting
    ''' <summary>
    ''' Any value other than "journal_entries" makes GetRecords use GlAccounts, and delete sends
    ''' this value unchanged as the API resource path.
    ''' </summary>
    Public ResourcePath As String = "journal_entries"
    ''' <summary>
    ''' Each Load method sets this False, and only a GetRecords call that completes without throwing
    ''' sets it True.
    ''' </summary>
    Public BlnReady As Boolean = False

    Sub LoadDefaults()

        Try

            'load the offices
            Dim NewOffices As New Offices
            ' Filling the combo can raise SelectedIndexChanged, but BlnReady is still False here,
            ' so no fetch runs before the columns exist.
            NewOffices.PopulateCombobox(cbooffices, "ALL OFFICES")

            ' load the default
            ResourcePath = "journal_entries"
            ' If the search box held text, clearing it inside this call raises TextChanged, which
            ' runs GetRecords by itself.
            LoadJournalEntries()
            GetRecords()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' The placeholder sits over the real search box and passes focus on, so clicking the hint
    ''' starts typing in txtsearch.
    ''' </summary>
    Private Sub txttooltip_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        txtsearch.Focus()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged

        Try

            ' Emptying the box reloads unfiltered results from page 1, while typing only hides the
            ' hint; a filtered search runs on Enter or Button4.
            If txtsearch.Text = "" Then
                txtsearchplaceholder.Visible = True

                usrctrlpagination.Page = 1
                GetRecords()
            Else
                txtsearchplaceholder.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Public Sub LoadJournalEntries()

        Try
            ResourcePath = "journal_entries"
            BlnReady = False
            lstrecords.Columns.Clear()

            ' total width
            Dim TotalWidth As Double = lstrecords.Width - 20

            With lstrecords

                .Columns.Add("DATE")
                .Columns(0).Width = 0.2 * TotalWidth

                .Columns.Add("BATCH ID")
                .Columns(1).Width = 0.1 * TotalWidth

                .Columns.Add("GL ACCOUNT")
                .Columns(2).Width = 0.4 * TotalWidth

                .Columns.Add("DEBIT")
                .Columns(3).Width = 0.15 * TotalWidth
                .Columns(3).TextAlign = HorizontalAlignment.Right

                .Columns.Add("CREDIT")
                .Columns(4).Width = 0.15 * TotalWidth
                .Columns(4).TextAlign = HorizontalAlignment.Right

            End With

            'navigation
            frmmain.lblnavigation.Text = "Home ➤ Accounting ➤ Journal Entries"

            'highlighter
            frmmain.lblmenuhighlighter.Top = frmmain.btnaccounting.Top
            ' The underline follows the selected tab label, offset 5 pixels.
            lblhighlight.Left = lbljournalentries.Left + 5


            ' reset the page
            usrctrlpagination.Page = 1

            txtsearch.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Public Sub LoadGlAccounts()

        Try
            ResourcePath = "gl_accounts"
            BlnReady = False
            lstrecords.Columns.Clear()

            ' total width
            Dim TotalWidth As Double = lstrecords.Width - 20

            ' These fractions also add up to 1.0, so with 500 usable pixels NAME is 150 and ALLOW
            ' MANUAL ENTRY is 100.
            With lstrecords

                .Columns.Add("ACCOUNT ID")
                .Columns(0).Width = 0.15 * TotalWidth

                .Columns.Add("TYPE")
                .Columns(1).Width = 0.1 * TotalWidth

                .Columns.Add("NAME")
                .Columns(2).Width = 0.3 * TotalWidth

                .Columns.Add("USAGE")
                .Columns(3).Width = 0.1 * TotalWidth
                .Columns(3).TextAlign = HorizontalAlignment.Right

                .Columns.Add("ALLOW MANUAL ENTRY")
                .Columns(4).Width = 0.2 * TotalWidth
                .Columns(4).TextAlign = HorizontalAlignment.Center

                .Columns.Add("BALANCE")
                .Columns(5).Width = 0.15 * TotalWidth
                .Columns(5).TextAlign = HorizontalAlignment.Right

            End With

            'navigation
            frmmain.lblnavigation.Text = "Home ➤ Accounting ➤ GL Accounts"

            'highlighter
            lblhighlight.Left = lblglaccounts.Left + 5

            ' reset the page
            usrctrlpagination.Page = 1

            txtsearch.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Public Sub GetRecords()

        Try

            Dim Record As Object
            ' The resource string picks the class that both formats the rows and fetches them.
            If ResourcePath = "journal_entries" Then
                Record = New JournalEntries
            Else
                Record = New GlAccounts
            End If

            ' Each part starts with "&". For example, search "cash", office 3 and page 2 give
            ' "&search=cash&office_id=3&page=2".
            Dim strFilter As String = ""

            ' search
            If txtsearch.Text <> "" Then
                strFilter = strFilter & "&search=" & urlencode(txtsearch.Text)
            End If

            ' office ("ALL OFFICES" is 0)
            If cbooffices.SelectedValue <> 0 Then strFilter = strFilter & "&office_id=" & urlencode(CStr(cbooffices.SelectedValue))

            ' page
            strFilter = strFilter & "&page=" & urlencode(usrctrlpagination.Page)

            'get the records
            Record.ShowRecords(lstrecords, strFilter)
            ' If ShowRecords throws, this line is skipped and BlnReady stays False, so office
            ' changes do nothing until a later fetch succeeds.
            BlnReady = True

            'bring to front
            frmmain.usrctrlaccounting.BringToFront()

            ' highlight the accounting button 
            frmmain.lblmenuhighlighter.Top = frmmain.btnaccounting.Top

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click

        Try

            If ResourcePath = "journal_entries" Then
                With frmmain.usrctrlcreatejournalentries
                    .BringToFront()
                    .LoadDefaults()
                End With
            Else
                ' Closing the default form instance before showing it makes each Add open a new
                ' form instead of reusing one that is already open.
                frmcreateglaccount.Close()
                frmcreateglaccount.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub cbooffices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbooffices.SelectedIndexChanged

        ' This guard skips the fetches raised while the combo is filled in LoadDefaults.
        If BlnReady = True Then
            usrctrlpagination.Page = 1
            GetRecords()
        End If

    End Sub

    Private Sub lstrecords_DoubleClick(sender As Object, e As EventArgs) Handles lstrecords.DoubleClick
        EditRecord()
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown

        If e.KeyCode = Keys.Enter Then
            usrctrlpagination.Page = 1
            GetRecords()
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        usrctrlpagination.Page = 1
        GetRecords()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is wired up elsewhere.
    ''' </summary>
    Private Sub cboaccountstatus_SelectedIndexChanged(sender As Object, e As EventArgs)

        If BlnReady = True Then
            usrctrlpagination.Page = 1
            GetRecords()
        End If

    End Sub

    Private Sub mnueditrecord_Click(sender As Object, e As EventArgs) Handles mnueditrecord.Click

        EditRecord()

    End Sub

    Public Sub EditRecord()

        ' The selected row's Tag is passed on as the record identifier to the class that matches
        ' the current resource.
        If lstrecords.SelectedItems.Count > 0 Then

            If ResourcePath = "gl_accounts" Then
                Dim NewGlAccount As New GlAccounts
                NewGlAccount.EditRecord(lstrecords.SelectedItems(0).Tag)
            Else
                Dim NewJournalEntry As New JournalEntries
                NewJournalEntry.EditRecord(lstrecords.SelectedItems(0).Tag)
            End If
        Else
            MsgBox("Please select a record to edit", MsgBoxStyle.Critical, "Error")
            lstrecords.Focus()
        End If

    End Sub

    Private Sub lstrecords_MouseClick(sender As Object, e As MouseEventArgs) Handles lstrecords.MouseClick

        Try
            ' The context menu opens only on a right click, at the pointer position.
            If e.Button = MouseButtons.Right Then
                ctxmnu.Show(Cursor.Position)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub lbljournalentries_Click(sender As Object, e As EventArgs) Handles lbljournalentries.Click
        ' The load call sets the columns before GetRecords fills them, because ShowRecords writes
        ' into the list's current columns.
        LoadJournalEntries()

        ResourcePath = "journal_entries"
        GetRecords()
    End Sub

    Private Sub lblglaccounts_Click(sender As Object, e As EventArgs) Handles lblglaccounts.Click
        LoadGlAccounts()

        ResourcePath = "gl_accounts"
        GetRecords()
    End Sub

    Private Sub mnudeleterecord_Click(sender As Object, e As EventArgs) Handles mnudeleterecord.Click

        Try

            ' Nothing is sent unless the user answers Yes. If no row is selected, SelectedItems(0)
            ' throws, and the catch block shows the message.
            If MsgBox("Are you sure that you want to delete the record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then


                Dim ApiCall As New JSONRequest
                ApiCall.ResourcePath = ResourcePath

                ApiCall.DeleteRecord(lstrecords.SelectedItems(0).Tag)

                ' The dialog title shows the HTTP status code that the delete call recorded.
                MsgBox("The resource was deleted.", MsgBoxStyle.Information, ApiCall.HttpStatusCode & " Success")

                ' The reload keeps the current page, search and office filter.
                GetRecords()

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
End Class
