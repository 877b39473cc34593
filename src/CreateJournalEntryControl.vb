' Holds a journal-entry form: LoadDefaults fills the office and currency combos and rebuilds a
' four-column grid of account, description, debit and credit. Each committed cell edit runs
' CellValueChanged, which keeps only one amount side per row and calls CalculateTotal to refresh
' the debit and credit total boxes. btnsave_Click checks the selections and that the totals match,
' turns the grid rows into JournalEntryData, serializes it to JSON and creates or updates a
' "journal_entries" record depending on the save button's text. RowIndex is shared by the
' right-click handler, which sets it, and the delete-row menu, which uses it.
Imports System.Web.Script.Serialization
Imports SelmeLix.CLS

Public Class CreateJournalEntryControl
    ''' <summary>
    ''' Record id sent to UpdateRecord when the save button reads "&amp;UPDATE"; nothing in this
    ''' class assigns it.
    ''' </summary>
    Public ResourceId As Integer
    ''' <summary>
    ''' Row last right-clicked in the grid; mnudeleterow removes this row.
    ''' </summary>
    Private RowIndex As Integer = 0

    Public Sub LoadDefaults()           'used to refresh the control to default values
        Try
            ClearFields()
            Dim objOffices As New Offices
            objOffices.PopulateCombobox(cbooffices, "SELECT OFFICE")

            Dim objCurrencies As New Currencies
            objCurrencies.PopulateCombobox(cbocurrencies, "SELECT CURRENCY")

            ' The button text is the mode flag read by btnsave_Click, so this puts the control in
            ' create mode.
            btnsave.Text = "&SAVE"

            ' Under Mono a cell still in edit mode makes Columns.Clear throw (index out of range).
            dtgrdexpenseitems.CancelEdit()
            dtgrdexpenseitems.Columns.Clear()
            dtgrdexpenseitems.Rows.Clear()
            dtgrdexpenseitems.AllowUserToAddRows = True

            ' Width split among the four columns, whose fractions add up to 1.00: a grid 765 wide
            ' gives 700, so 301 for account, 217 for description and 91 each for debit and credit.
            Dim totalwidth As Double = dtgrdexpenseitems.Width - 65

            Dim accountscombo As New DataGridViewComboBoxColumn
            accountscombo.DropDownWidth = 400
            accountscombo.HeaderText = "ACCOUNT"
            accountscombo.FlatStyle = FlatStyle.Flat
            accountscombo.MaxDropDownItems = 15

            Dim objGLAccounts As New GlAccounts
            objGLAccounts.ExcludeIcomeAccounts = False          'include income accounts
            objGLAccounts.PopulateDataGridCombobox(accountscombo, "SELECT ACCOUNT")

            dtgrdexpenseitems.Columns.Add(accountscombo)
            ' Columns are addressed by index everywhere, so save, CellValueChanged and
            ' CalculateTotal depend on this account, description, debit, credit order.
            dtgrdexpenseitems.Columns(0).Width = 0.43 * totalwidth
            dtgrdexpenseitems.Columns(0).DefaultCellStyle.Font = New Font("Lucida Console", 9, FontStyle.Regular)

            Dim descriptionscolumn As New DataGridViewTextBoxColumn
            dtgrdexpenseitems.Columns.Add(descriptionscolumn)
            dtgrdexpenseitems.Columns(1).HeaderText = "DESCRIPTION"
            dtgrdexpenseitems.Columns(1).Width = 0.31 * totalwidth          'SET CELL WIDTH


            Dim debitscolumn As New DataGridViewTextBoxColumn
            dtgrdexpenseitems.Columns.Add(debitscolumn)
            dtgrdexpenseitems.Columns(2).HeaderText = "DEBIT"
            dtgrdexpenseitems.Columns(2).Width = 0.13 * totalwidth          'SET CELL WIDTH
            dtgrdexpenseitems.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight

            Dim creditscolumn As New DataGridViewTextBoxColumn
            dtgrdexpenseitems.Columns.Add(creditscolumn)
            dtgrdexpenseitems.Columns(3).HeaderText = "CREDIT"
            dtgrdexpenseitems.Columns(3).Width = 0.13 * totalwidth          'SET CELL WIDTH
            dtgrdexpenseitems.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Public Sub ClearFields()        'used to clear all the data entry fields

    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            ' The placeholder text counts as no selection.
            If cbooffices.Text = "" Or cbooffices.Text = "SELECT OFFICE" Then
                MsgBox("Please select an office", MsgBoxStyle.Critical, "Validation")
                cbooffices.Focus()
                Exit Sub
            End If

            If cbocurrencies.Text = "" Or cbocurrencies.Text = "SELECT CURRENCY" Then
                MsgBox("Please select a currency", MsgBoxStyle.Critical, "Validation")
                cbocurrencies.Focus()
                Exit Sub
            End If

            ' Compares the two-decimal text CalculateTotal wrote, so totals that differ only past
            ' the second decimal pass.
            If CDbl(txtdebits.Text) <> CDbl(txtcredits.Text) Then       'the totals are not balanced
                MsgBox("The sum of debits must be equal to the sum  of credits", MsgBoxStyle.Critical, "Validation")
                dtgrdexpenseitems.Focus()
                Exit Sub
            End If

            ' Removes the blank new row so the loop below sends only entered rows; it is switched
            ' back on after saving and in the Catch.
            dtgrdexpenseitems.AllowUserToAddRows = False

            Dim objJournalEntry As New JournalEntryData
            objJournalEntry.office_id = cbooffices.SelectedValue.ToString
            objJournalEntry.currency_id = cbocurrencies.SelectedValue.ToString
            ' The date goes out as text such as 2024-03-05.
            objJournalEntry.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")

            For Each row As DataGridViewRow In dtgrdexpenseitems.Rows
                Dim objJournalEntryItem As New JournalEntryItemsData
                Dim accountscell As DataGridViewComboBoxCell = row.Cells(0)
                objJournalEntryItem.gl_account_id = GlAccounts.AccountId(accountscell)
                objJournalEntryItem.description = row.Cells(1).Value

                ' A row with debit 500 and no credit becomes "D" and 500; if both cells were
                ' numeric, the credit test runs second and "C" wins; if neither is numeric, an
                ' empty type with amount 0 is sent.
                Dim amount As Double = 0
                Dim transaction As String = ""
                If IsNumeric(row.Cells(2).Value) Then
                    transaction = "D"
                    amount = row.Cells(2).Value
                End If

                If IsNumeric(row.Cells(3).Value) Then
                    transaction = "C"
                    amount = row.Cells(3).Value
                End If

                objJournalEntryItem.trans_type = transaction
                objJournalEntryItem.amount = amount
                objJournalEntry.journal_entries_items.Add(objJournalEntryItem)
            Next

            ' JavaScriptSerializer names JSON fields after the public properties, so the property
            ' names in the nested classes are the field names sent, with the items as an array.
            Dim js As New JavaScriptSerializer
            Dim jsondata As String = js.Serialize(objJournalEntry)

            Dim objjsonrequest As New JSONRequest
            objjsonrequest.ResourcePath = "journal_entries"

            ' With any other button text no request is sent.
            If btnsave.Text = "&SAVE" Then
                objjsonrequest.CreateRecord(jsondata)
                btnsave.Enabled = True
                ' The new id is read from objjsonrequest.JsonObj after the request.
                MsgBox("The journal entry # " & objjsonrequest.JsonObj("journal_entry_id") & " was created succesfully", MsgBoxStyle.Information, "Success")
                frmmain.usrctrlaccounting.LoadDefaults()
            ElseIf btnsave.Text = "&UPDATE" Then
                objjsonrequest.UpdateRecord(Me.ResourceId, jsondata)
                MsgBox("The journal entry # " & objjsonrequest.JsonObj("journal_entry_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")
                frmmain.usrctrlaccounting.LoadDefaults()

            End If
            dtgrdexpenseitems.AllowUserToAddRows = True
        Catch ex As Exception
            btnsave.Enabled = True
            dtgrdexpenseitems.AllowUserToAddRows = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub dtgrdexpenseitems_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dtgrdexpenseitems.CellValueChanged
        Try
            ' The column-count test skips events raised while LoadDefaults clears and rebuilds the
            ' columns; the row test skips the header.
            If dtgrdexpenseitems.ColumnCount = 4 And e.RowIndex > -1 Then
                ' Typing a debit blanks the row's credit. That assignment fires this handler again
                ' for column 3, but its value is now "" so nothing more is cleared.
                If e.ColumnIndex = 2 And CStr(dtgrdexpenseitems.Rows(e.RowIndex).Cells(2).Value) <> "" Then
                    dtgrdexpenseitems.Rows(e.RowIndex).Cells(3).Value = ""
                End If

                If e.ColumnIndex = 3 And CStr(dtgrdexpenseitems.Rows(e.RowIndex).Cells(3).Value) <> "" Then
                    dtgrdexpenseitems.Rows(e.RowIndex).Cells(2).Value = ""
                End If

                CalculateTotal()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub dtgrdexpenseitems_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dtgrdexpenseitems.CurrentCellDirtyStateChanged
        ' Committing as soon as the cell turns dirty makes CellValueChanged fire while the user
        ' types or picks, not only when the cell is left.
        If dtgrdexpenseitems.IsCurrentCellDirty Then
            dtgrdexpenseitems.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub mnudeleterow_Click(sender As Object, e As EventArgs) Handles mnudeleterow.Click
        ' As on the expense form: the new row and the last remaining row are kept.
        If Not dtgrdexpenseitems.Rows(RowIndex).IsNewRow And dtgrdexpenseitems.Rows.Count > 1 Then
            dtgrdexpenseitems.Rows.RemoveAt(RowIndex)
            CalculateTotal()
        End If
    End Sub

    Private Sub dtgrdexpenseitems_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgrdexpenseitems.CellMouseUp
        ' A right-click selects the row, records it for mnudeleterow and shows the menu at the cursor.
        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            dtgrdexpenseitems.Rows(e.RowIndex).Selected = True
            RowIndex = e.RowIndex
            ' Moves the current cell to the description cell of the clicked row.
            dtgrdexpenseitems.CurrentCell = dtgrdexpenseitems.Rows(e.RowIndex).Cells(1)
            ItemsContextMenu.Show(Cursor.Position)
        End If
    End Sub

    Sub CalculateTotal()
        Try
            ' Same guard as CellValueChanged, so totals are not computed while the columns are
            ' being rebuilt.
            If dtgrdexpenseitems.Columns.Count = 4 Then
                Dim debitstotal As Double = 0
                Dim creditstotal As Double = 0

                ' The new row is included, but its empty cells add 0.
                For j = 0 To dtgrdexpenseitems.Rows.Count - 1
                    Dim debitsvalue As Double = 0
                    Dim creditsvalue As Double = 0


                    ' Non-numeric text counts as 0: debits "100", "abc" and "250.5" give 350.5,
                    ' shown as "350.50".
                    If IsNumeric(dtgrdexpenseitems.Rows(j).Cells(2).Value) Then        'debits column
                        debitsvalue = CDbl(dtgrdexpenseitems.Rows(j).Cells(2).Value)
                    End If

                    If IsNumeric(dtgrdexpenseitems.Rows(j).Cells(3).Value) Then        'credits column
                        creditsvalue = CDbl(dtgrdexpenseitems.Rows(j).Cells(3).Value)
                    End If

                    debitstotal = debitstotal + debitsvalue
                    creditstotal = creditstotal + creditsvalue
                Next
                ' Group separators and two decimals; btnsave_Click reads these strings back with
                ' CDbl for the balance check.
                txtdebits.Text = Format(CDbl(debitstotal), "#,##0.00")
                txtcredits.Text = Format(CDbl(creditstotal), "#,##0.00")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        ' Leaves without saving by switching frmmain to the accounting list for journal_entries,
        ' reloading its records and showing it.
        With frmmain.usrctrlaccounting
            .ResourcePath = "journal_entries"
            .LoadDefaults()
            .GetRecords()
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' JSON payload for one journal entry; journal_entries_items starts as an empty list per
    ''' instance and receives one JournalEntryItemsData per grid row.
    ''' </summary>
    Public Class JournalEntryData
        Public Property office_id As Integer
        Public Property currency_id As Integer
        Public Property transaction_date As String
        Public Property journal_entries_items As New ArrayList
    End Class

    ''' <summary>
    ''' One line of the entry; amount is always the positive figure typed, and trans_type says which
    ''' side it is on.
    ''' </summary>
    Public Class JournalEntryItemsData
        Public Property gl_account_id As Integer
        Public Property description As String
        Public Property trans_type As String        'D=debit : C=Credit
        Public Property amount As Double
    End Class
End Class
