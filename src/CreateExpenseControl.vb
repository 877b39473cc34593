''' <summary>
''' Builds and submits an expense entry: a header with vendor, dates, reference and payment details,
''' plus an editable grid of line items whose totals are recalculated whenever cells or the shipping
''' and discount boxes change. LoadDefaults rebuilds the five grid columns, resets the header
''' through ClearFields and re-enables the payment inputs, so HidePaymentDetails must run after it
''' to get the bill layout. Choosing a payment method sets the RequiresRefNo and RequiresBank flags
''' that the save handler checks. On save, the header, the rows and one payment are copied into the
''' nested MyExpenseData, ExpenseItems and Payments classes, serialized to JSON and sent to the
''' expenses resource. The save button caption decides whether that request is a create or an
''' update.
''' </summary>
Public Class CreateExpenseControl
    ''' <summary>
    ''' Identifier of the existing expense passed to UpdateRecord when the save button reads
    ''' &amp;UPDATE; create mode does not use it.
    ''' </summary>
    Public ResourceId As Integer
    Public VendorId As Integer
    Public ItemAccountColumn As New System.Windows.Forms.DataGridViewComboBoxColumn()
    ''' <summary>
    ''' Grid row last right-clicked, which mnudeleterow_Click removes, so it only has meaning after
    ''' CellMouseUp has stored it.
    ''' </summary>
    Private RowIndex As Integer = 0
    ''' <summary>
    ''' Only the value 1 makes saving require a payment method; it is copied unchanged into
    ''' expense_type_id.
    ''' </summary>
    Public ExpenseTypeId As Integer = 1
    ''' <summary>
    ''' Holds "Y" or "N" from the selected payment method; save compares it with "Y", so the initial
    ''' Nothing means no payment reference is required.
    ''' </summary>
    Public RequiresRefNo As String
    ''' <summary>
    ''' Same rule as RequiresRefNo, for the bank list.
    ''' </summary>
    Public RequiresBank As String

    ''' <summary>
    ''' Resets the whole form to the receipt layout: fills the payment method and bank lists,
    ''' rebuilds the item grid from scratch, clears the header and re-enables the payment inputs,
    ''' undoing any earlier HidePaymentDetails.
    ''' </summary>
    Public Sub LoadDefaults()
        Try
            txtdate.Value = Now
            ' A single space as the custom format makes the picker look blank; save treats
            ' CustomFormat " " as no date chosen, and the ValueChanged/CloseUp handlers switch it
            ' to a real format once a date is picked.
            txtdate.CustomFormat = " "
            txtdate.Format = DateTimePickerFormat.Custom

            txtduedate.Value = Now
            txtduedate.CustomFormat = " "
            txtduedate.Format = DateTimePickerFormat.Custom

            'LOAD PAYMENT METHODS
            Dim paymentmethods As New PaymentMethods
            paymentmethods.PopulateCombobox(cbopaymentmethods, "SELECT PAYMENT METHOD")

            'LOAD BANKS
            Dim bank As New Banks
            bank.PopulateCombobox(cbobanks, "SELECT BANK")

            ' Under Mono a cell still in edit mode makes Columns.Clear throw (index out of range).
            dtgrdexpenseitems.CancelEdit()
            dtgrdexpenseitems.Columns.Clear()
            dtgrdexpenseitems.Rows.Clear()
            dtgrdexpenseitems.AllowUserToAddRows = True

            Dim width As Double
            ' The 65 pixels are left out; the five column factors 0.43, 0.3, 0.07, 0.1 and 0.1 add
            ' up to 1, so an 865-pixel grid splits its 800 pixels into 344, 240, 56, 80 and 80.
            width = dtgrdexpenseitems.Width - 65

            '1.Account
            Dim cmb As New DataGridViewComboBoxColumn
            cmb.DropDownWidth = 400
            cmb.HeaderText = "ACCOUNT"
            cmb.FlatStyle = FlatStyle.Flat
            cmb.MaxDropDownItems = 15
            Dim gl_accounts As New GlAccounts
            gl_accounts.PopulateDataGridCombobox(cmb, "SELECT ACCOUNT")
            ' Columns are added in a fixed order and later code reaches them only by index: 0
            ' account, 1 description, 2 quantity, 3 unit price, 4 total. CalculateTotal also
            ' requires exactly five columns.
            dtgrdexpenseitems.Columns.Add(cmb)
            dtgrdexpenseitems.Columns(0).Width = 0.43 * width
            dtgrdexpenseitems.Columns(0).DefaultCellStyle.Font = New Font("Lucida Console", 9, FontStyle.Regular)

            '2 Description
            Dim txtbx As New DataGridViewTextBoxColumn
            dtgrdexpenseitems.Columns.Add(txtbx)
            dtgrdexpenseitems.Columns(1).HeaderText = "DESCRIPTION"
            dtgrdexpenseitems.Columns(1).Width = 0.3 * width

            '3. Quantity
            Dim txtbxQty As New DataGridViewTextBoxColumn
            dtgrdexpenseitems.Columns.Add(txtbxQty)
            dtgrdexpenseitems.Columns(2).HeaderText = "QTY"
            dtgrdexpenseitems.Columns(2).Width = 0.07 * width
            dtgrdexpenseitems.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight

            '4 Unit Price
            Dim txtbxUnitPrice As New DataGridViewTextBoxColumn
            dtgrdexpenseitems.Columns.Add(txtbxUnitPrice)
            dtgrdexpenseitems.Columns(3).HeaderText = "UNIT PRICE"
            dtgrdexpenseitems.Columns(3).Width = 0.1 * width
            dtgrdexpenseitems.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight

            '5 Total
            Dim txtbxTotal As New DataGridViewTextBoxColumn
            dtgrdexpenseitems.Columns.Add(txtbxTotal)
            dtgrdexpenseitems.Columns(4).HeaderText = "TOTAL"
            dtgrdexpenseitems.Columns(4).Width = 0.1 * width
            ' Read-only because CalculateTotal overwrites it with quantity times unit price.
            dtgrdexpenseitems.Columns(4).ReadOnly = True
            dtgrdexpenseitems.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight

            ' ClearFields runs after the grid is built, so when it resets shipping and discount to
            ' 0 the recalculation finds all five columns.
            Call ClearFields()
            cbopaymentmethods.Enabled = True
            cbobanks.Enabled = True
            txtpaymentrefno.Enabled = True
            lblexpensetype.Text = "Expense Receipt"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Switches to the bill layout: payment controls show their placeholders and are disabled, and
    ''' both requirement flags become "N", so save skips the reference and bank checks. The payment
    ''' method check still depends on ExpenseTypeId, which this method does not change.
    ''' </summary>
    Public Sub HidePaymentDetails()
        Try
            cbopaymentmethods.Text = "SELECT PAYMENT METHOD"
            cbopaymentmethods.Enabled = False
            cbobanks.Text = "SELECT BANK"
            cbobanks.Enabled = False
            txtpaymentrefno.Text = "Payment Ref. No."
            txtpaymentrefno.Enabled = False
            lblexpensetype.Text = "Expense Bill"

            RequiresRefNo = "N"
            RequiresBank = "N"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Resets the header fields and returns the form to create mode by restoring the &amp;SAVE
    ''' caption that btnsave_Click reads; grid rows and the payment requirement flags are left as
    ''' they are.
    ''' </summary>
    Public Sub ClearFields()
        Try
            txtdate.Value = Now()
            txtdate.CustomFormat = " "
            txtdate.Format = DateTimePickerFormat.Custom
            txtduedate.Value = Now
            txtduedate.CustomFormat = " "
            txtduedate.Format = DateTimePickerFormat.Custom
            txtreferenceno.Text = ""
            btnsave.Text = "&SAVE"
            cbopaymentmethods.Text = "SELECT METHOD"
            txtpaymentrefno.Text = ""
            cbobanks.Text = "SELECT BANK"
            lblpaymentrefno.Text = "Payment Ref. No."
            ' Setting these boxes to 0 raises their TextChanged handlers when the text changes,
            ' and those recalculate the grand total.
            txtshippingamount.Text = 0
            txtdiscountamount.Text = 0
            ' VendorId 0 means no vendor; nothing in this class sets any other value, and save
            ' refuses to continue while it is 0.
            VendorId = 0
            txtvendorname.Text = ""
            txtdate.CustomFormat = " "
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub


    ''' <summary>
    ''' Checks the header in a fixed order and stops at the first failure, focusing the offending
    ''' control. The rows are then validated one by one as they are copied. The button caption
    ''' chooses the request: &amp;SAVE creates, &amp;UPDATE updates ResourceId, and any other
    ''' caption sends nothing.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If VendorId = 0 Then
                MsgBox("Please select a vendor.", vbCritical, "Validation")
                txtvendorname.Focus()
            ElseIf txtdate.CustomFormat = " " Then
                MsgBox("Please select the correct transaction date.", vbCritical, "Validation")
                txtdate.Focus()
            ElseIf txtduedate.CustomFormat = " " Then
                MsgBox("Please select the correct due date.", vbCritical, "Validation")
                txtduedate.Focus()
            ElseIf txtreferenceno.Text = "" Then
                MsgBox("Please enter the correct reference no(e.g. invoice no., receipt no. or delivery no.", vbCritical, "Validation")
                txtreferenceno.Focus()
            ElseIf ExpenseTypeId = 1 And (cbopaymentmethods.Text = "" Or cbopaymentmethods.Text = "SELECT PAYMENT METHOD") Then
                MsgBox("Please select a payment method.", vbCritical, "Validation")
                cbopaymentmethods.Focus()
            ElseIf RequiresRefNo = "Y" And txtpaymentrefno.Text = "" Then
                MsgBox("Please enter the reference no. of the payment.", vbCritical, "Validation")
                txtpaymentrefno.Focus()
            ElseIf RequiresBank = "Y" And (cbobanks.Text = "" Or cbobanks.Text = "SELECT BANK") Then
                MsgBox("Please select a bank.", vbCritical, "Validation")
                cbobanks.Focus()
            ElseIf txtshippingamount.Text = "" Or Not IsNumeric(txtshippingamount.Text) Then
                MsgBox("Please enter the correct shipping amount", vbCritical, "Validation")
                txtshippingamount.Focus()
            ElseIf txtdiscountamount.Text = "" Or Not IsNumeric(txtdiscountamount.Text) Then
                MsgBox("Please enter the correct discount amount", vbCritical, "Validation")
                txtdiscountamount.Focus()
            ElseIf dtgrdexpenseitems.Rows.Count <= 0 Then
                MsgBox("Please enter some items in the list", vbCritical, "Validation")
                dtgrdexpenseitems.Focus()
            ElseIf txtgrandtotal.Text <= 0 Then
                MsgBox("Grand total should be greater than zero.", vbCritical, "Validation")
                dtgrdexpenseitems.Focus()
            Else
                ' Turning off the new-entry row removes the blank last row from Rows, so the loop
                ' below sees only real items; every exit path, the error handler included, turns
                ' it back on.
                dtgrdexpenseitems.AllowUserToAddRows = False

                'INITIALIZE
                Dim expense As New MyExpenseData
                expense.vendor_id = VendorId
                expense.expense_type_id = ExpenseTypeId
                ' Dates are sent as yyyy-MM-dd text, independent of the dd/MMM/yyyy display
                ' format.
                expense.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
                expense.due_date = Format(txtduedate.Value, "yyyy-MM-dd")
                expense.reference_no = txtreferenceno.Text
                ' sub_total_amount is always sent as 0; only the grand total carries the computed
                ' sum.
                expense.sub_total_amount = 0
                expense.shipping_amount = txtshippingamount.Text
                expense.discount_amount = txtdiscountamount.Text
                expense.grand_total_amount = txtgrandtotal.Text

                'POPULATE EXPENSE ITEMS
                For i As Integer = 0 To dtgrdexpenseitems.Rows.Count - 1
                    ' An account id of 0 from GlAccounts.AccountId is treated as no account
                    ' chosen.
                    If GlAccounts.AccountId(dtgrdexpenseitems.Rows(i).Cells(0)) = 0 Then
                        MsgBox("Please select a general ledger account for row " & i + 1, vbCritical, "Validation")
                        dtgrdexpenseitems.AllowUserToAddRows = True
                        Exit Sub
                    ElseIf dtgrdexpenseitems.Rows(i).Cells(1).Value = "" Then
                        MsgBox("Please enter a description for row " & i + 1, vbCritical, "Validation")
                        dtgrdexpenseitems.AllowUserToAddRows = True
                        Exit Sub
                    ElseIf dtgrdexpenseitems.Rows(i).Cells(2).Value = "" Or Not IsNumeric(dtgrdexpenseitems.Rows(i).Cells(2).Value) Then
                        MsgBox("Please enter a quantity for row " & i + 1, vbCritical, "Validation")
                        dtgrdexpenseitems.AllowUserToAddRows = True
                        Exit Sub
                    ElseIf dtgrdexpenseitems.Rows(i).Cells(3).Value = "" Or Not IsNumeric(dtgrdexpenseitems.Rows(i).Cells(3).Value) Then
                        MsgBox("Please enter the unit price for row " & i + 1, vbCritical, "Validation")
                        dtgrdexpenseitems.AllowUserToAddRows = True
                        Exit Sub
                    Else
                        Dim item As New ExpenseItems
                        Dim cbo_id As DataGridViewComboBoxCell = CType(dtgrdexpenseitems.Rows(i).Cells(0), DataGridViewComboBoxCell)
                        item.gl_account_id = GlAccounts.AccountId(cbo_id)
                        item.description = dtgrdexpenseitems.Rows(i).Cells(1).Value
                        item.quantity = dtgrdexpenseitems.Rows(i).Cells(2).Value
                        item.unit_price = dtgrdexpenseitems.Rows(i).Cells(3).Value
                        ' The amount comes from the TOTAL cell written by CalculateTotal and is
                        ' not recomputed here.
                        item.amount = dtgrdexpenseitems.Rows(i).Cells(4).Value

                        expense.expenses_items.Add(item)
                    End If
                Next

                'payments
                Dim payment As New Payments
                payment.payment_method_id = cbopaymentmethods.SelectedValue.ToString
                payment.payment_ref_no = txtpaymentrefno.Text
                payment.bank_id = cbobanks.SelectedValue.ToString
                expense.payments.Add(payment)

                'serialize
                Dim serializer As New System.Web.Script.Serialization.JavaScriptSerializer()
                Dim hd_data As String = serializer.Serialize(expense)

                'SAVE
                Dim crecord As New JSONRequest
                crecord.ResourcePath = "expenses"
                ' Both branches read expense_id from the response object to report which record
                ' was created or updated.
                If btnsave.Text = "&SAVE" Then
                    crecord.CreateRecord(hd_data)
                    btnsave.Enabled = True
                    MsgBox("The expense # " & crecord.JsonObj("expense_id") & " was created succesfully", vbInformation, "Success")

                ElseIf btnsave.Text = "&UPDATE" Then
                    crecord.UpdateRecord(ResourceId, hd_data)
                    MsgBox("The expense # " & crecord.JsonObj("expense_id") & " was updated succesfully.", vbInformation, "Success")
                End If

                'FINALLY
                frmmain.usrctrlexpenses.BringToFront()
                frmmain.usrctrlexpenses.GetRecords()
                dtgrdexpenseitems.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            ' Re-enables saving and the new-entry row after any failure, so the user can retry.
            btnsave.Enabled = True
            dtgrdexpenseitems.AllowUserToAddRows = True
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub cbovendors_SelectedIndexChanged(sender As Object, e As EventArgs)
        frmsearchvendor.Show()
    End Sub

    ''' <summary>
    ''' Deletes the row stored by the last right-click and recalculates totals; nothing is removed
    ''' when the grid has one row or the stored row is the new-entry row.
    ''' </summary>
    Private Sub mnudeleterow_Click(sender As Object, e As EventArgs) Handles mnudeleterow.Click
        If Not dtgrdexpenseitems.Rows(RowIndex).IsNewRow And dtgrdexpenseitems.Rows.Count > 1 Then
            dtgrdexpenseitems.Rows.RemoveAt(RowIndex)
            CalculateTotal()
        End If
    End Sub

    ''' <summary>
    ''' A right-click on a data row selects it, stores its index for the delete menu and moves the
    ''' current cell to the description column before opening the context menu; header clicks, with
    ''' row index -1, are ignored.
    ''' </summary>
    Private Sub dtgrdexpenseitems_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgrdexpenseitems.CellMouseUp
        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            dtgrdexpenseitems.Rows(e.RowIndex).Selected = True
            RowIndex = e.RowIndex
            dtgrdexpenseitems.CurrentCell = dtgrdexpenseitems.Rows(e.RowIndex).Cells(1)
            RowContextMenu.Show(dtgrdexpenseitems, e.Location)
            RowContextMenu.Show(Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes each row total as quantity times unit price, and the grand total as their sum
    ''' plus shipping minus discount; any non-numeric cell or box counts as 0. For example, rows 3 x
    ''' 2.50 and 1 x 10 give 7.50 and 10.00, and with shipping 5 and discount 2 the grand total is
    ''' 20.50.
    ''' </summary>
    Sub CalculateTotal()
        Try
            'ADD amount
            If dtgrdexpenseitems.Columns.Count = 5 Then
                Dim grand_total As Double = 0
                For i As Integer = 0 To dtgrdexpenseitems.Rows.Count - 1
                    Dim qty As Double = 0
                    Dim unitprice As Double = 0
                    Dim total_amount As Double = 0
                    If IsNumeric(dtgrdexpenseitems.Rows(i).Cells(2).Value) Then qty = dtgrdexpenseitems.Rows(i).Cells(2).Value
                    If IsNumeric(dtgrdexpenseitems.Rows(i).Cells(3).Value) Then unitprice = dtgrdexpenseitems.Rows(i).Cells(3).Value
                    total_amount = qty * unitprice
                    ' Writing this cell raises CellValueChanged for column 4, which that handler
                    ' ignores; the text uses thousands separators, so 1234.5 becomes 1,234.50.
                    dtgrdexpenseitems.Rows(i).Cells(4).Value = Format(total_amount, "#,##0.00")
                    grand_total += total_amount
                Next

                Dim shippingvat As Double = 0
                Dim discount As Double = 0
                If IsNumeric(txtshippingamount.Text) Then shippingvat = txtshippingamount.Text
                If IsNumeric(txtdiscountamount.Text) Then discount = txtdiscountamount.Text
                txtgrandtotal.Text = Format(CDbl(grand_total + shippingvat - discount), "#,##0.00")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' An emptied box is refilled with 0 and the 0 selected, so the next keystroke replaces it;
    ''' assigning the text raises this handler again, which then finds text and recalculates.
    ''' </summary>
    Private Sub txtshippingamount_TextChanged(sender As Object, e As EventArgs) Handles txtshippingamount.TextChanged
        Try
            If txtshippingamount.Text = "" Then
                txtshippingamount.Text = 0
                txtshippingamount.SelectionStart = 0
                txtshippingamount.SelectionLength = Len(txtshippingamount.Text)
            End If
            Call CalculateTotal()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same refill-and-recalculate rule as the shipping box, for the discount.
    ''' </summary>
    Private Sub txtdiscountamount_TextChanged(sender As Object, e As EventArgs) Handles txtdiscountamount.TextChanged
        Try
            If txtdiscountamount.Text = "" Then
                txtdiscountamount.Text = 0
                txtdiscountamount.SelectionStart = 0
                txtdiscountamount.SelectionLength = Len(txtdiscountamount.Text)
            End If
            Call CalculateTotal()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub dtgrdexpenseitems_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dtgrdexpenseitems.CellValueChanged
        Try
            ' TOTAL (column 4) is written by CalculateTotal itself; recalculating on it never ends under Mono.
            If e.ColumnIndex <> 4 Then CalculateTotal()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Committing as soon as the cell becomes dirty passes the edited value to CellValueChanged
    ''' without the user leaving the cell, so totals and combo box choices take effect at once.
    ''' </summary>
    Private Sub dtgrdexpenseitems_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dtgrdexpenseitems.CurrentCellDirtyStateChanged
        Try
            If dtgrdexpenseitems.IsCurrentCellDirty Then
                dtgrdexpenseitems.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the chosen payment method's record and uses its requires_payment_ref_no and
    ''' requires_bank values to enable or disable the reference box and bank list and to set the
    ''' flags save checks; any value other than "Y" counts as not required. Empty text and the
    ''' placeholder are skipped. The reference label takes the method's payment_ref_no_text, and the
    ''' reference box is cleared either way.
    ''' </summary>
    Private Sub cbopaymentmethods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbopaymentmethods.SelectedIndexChanged
        Try
            If cbopaymentmethods.Text <> "" And cbopaymentmethods.Text <> "SELECT PAYMENT METHOD" Then
                Dim payment_method As New PaymentMethods
                payment_method.GetRecord(cbopaymentmethods.SelectedValue.ToString)
                Dim myitem = payment_method.JsonObj
                If myitem("requires_payment_ref_no") = "Y" Then
                    txtpaymentrefno.Enabled = True
                    lblpaymentrefno.Text = myitem("payment_ref_no_text")
                    RequiresRefNo = "Y"
                    txtpaymentrefno.Text = ""
                Else
                    txtpaymentrefno.Enabled = False
                    RequiresRefNo = "N"
                    txtpaymentrefno.Text = ""
                End If

                If myitem("requires_bank") = "Y" Then
                    cbobanks.Text = "SELECT BANK"
                    cbobanks.Enabled = True
                    RequiresBank = "Y"
                Else
                    cbobanks.Enabled = False
                    cbobanks.Text = "SELECT BANK"
                    RequiresBank = "N"
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Top-level object serialized on save; its property names are the JSON field names, and its
    ''' two lists hold ExpenseItems and Payments objects.
    ''' </summary>
    Class MyExpenseData
        Public Property expense_type_id As Integer
        Public Property vendor_id As Integer
        Public Property transaction_date As String
        Public Property due_date As String
        Public Property reference_no As String
        Public Property sub_total_amount As Double
        Public Property discount_amount As Double
        Public Property shipping_amount As Double
        Public Property grand_total_amount As Double
        Public Property expenses_items As New ArrayList
        Public Property payments As New ArrayList
    End Class

    ''' <summary>
    ''' One grid row as sent in expenses_items.
    ''' </summary>
    Class ExpenseItems
        Public Property gl_account_id As Integer
        Public Property description As String
        Public Property quantity As Double
        Public Property unit_price As Double
        Public Property amount As Double
    End Class

    ''' <summary>
    ''' Payment details sent in the payments list, to which save always adds exactly one entry.
    ''' </summary>
    Class Payments
        Public Property payment_method_id As Integer
        Public Property payment_ref_no As String
        Public Property bank_id As Integer
    End Class

    ''' <summary>
    ''' Returns to the expenses list without saving: the list control is reset, reloaded and brought
    ''' forward, and the menu highlighter moves to the expenses button. This form is not cleared.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        With frmmain.usrctrlexpenses
            .ResourceType = "EXPENSES"
            .LoadDefaults()
            .GetRecords()
            .BringToFront()
            frmmain.lblmenuhighlighter.Top = frmmain.btnexpenses.Top
        End With
    End Sub

    ''' <summary>
    ''' A pick through ValueChanged or CloseUp replaces the blank marker format, and that is what
    ''' lets the date pass the save check; CloseUp also covers choosing the date already held, which
    ''' raises no ValueChanged.
    ''' </summary>
    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    ''' <summary>
    ''' Clears the current vendor, closes any open search window, shows it again and marks this form
    ''' as its caller.
    ''' </summary>
    Private Sub btnsearch_Click(sender As Object, e As EventArgs) Handles btnsearch.Click
        Try
            VendorId = 0
            txtvendorname.Text = ""
            frmsearchvendor.Close()
            frmsearchvendor.Show()
            frmsearchvendor.CallerForm = "CREATE EXPENSE"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The placeholder shows only while the vendor name box is empty.
    ''' </summary>
    Private Sub txtvendorname_TextChanged(sender As Object, e As EventArgs) Handles txtvendorname.TextChanged
        Try
            If txtvendorname.Text = "" Then
                txtsearchplaceholder.Visible = True
            Else
                txtsearchplaceholder.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same blank-marker switch as for the transaction date, here for the due date that save
    ''' checks.
    ''' </summary>
    Private Sub txtduedate_ValueChanged(sender As Object, e As EventArgs) Handles txtduedate.ValueChanged, txtduedate.CloseUp
        Try
            txtduedate.CustomFormat = "dd/MMM/yyyy"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
End Class
