''' <summary>
''' Lets the user pick a vendor, see that vendor's unpaid bills in a grid, spread one payment over
''' them and post it as JSON to the "expenses_payments" resource. LoadDefaults fills the combo
''' boxes, sizes the grid and resets the inputs. Setting the vendor name text reloads the bills for
''' whatever VendorId holds at that moment. Grid handlers keep the tick box in column 0 and the
''' amount in column 5 in step, and they check the amount against the open balance in column 4.
''' Choosing a payment method sets the RequiresRefNo and RequiresBank flags, which btnsave_Click
''' reads before it builds the PaymentData/BillPayments object that it serializes.
''' </summary>
Public Class PayBillsControl
    Public ResourceId As Integer
    Public VendorId As Integer
    ''' <summary>
    ''' Set to "Y" or "N" only when a payment method is chosen. Until then it is Nothing, so the
    ''' save check on it does not trigger.
    ''' </summary>
    Public RequiresRefNo As String
    ''' <summary>
    ''' Works the same way as RequiresRefNo, but it decides whether a bank must be chosen before
    ''' saving.
    ''' </summary>
    Public RequiresBank As String

    Public Sub LoadDefaults()
        Dim ObjPaymentMethods As New PaymentMethods
        ObjPaymentMethods.PopulateCombobox(cbopaymentmethods, "SELECT PAYMENT METHOD")
        Dim ObjBanks As New Banks
        ObjBanks.PopulateCombobox(cbobanks, "SELECT BANK")

        dtgrdbills.Rows.Clear()
        ' Six fractions that sum to 1.0 share the grid width less 65. For example, a width of 665
        ' gives w=600 and column widths of 60, 84, 120, 138, 108 and 90.
        Dim w As Double = dtgrdbills.Width - 65
        dtgrdbills.Columns.Item(0).Width = 0.1 * w
        dtgrdbills.Columns.Item(1).Width = 0.14 * w
        dtgrdbills.Columns.Item(2).Width = 0.2 * w
        dtgrdbills.Columns.Item(3).Width = 0.23 * w
        dtgrdbills.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dtgrdbills.Columns.Item(4).Width = 0.18 * w
        dtgrdbills.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dtgrdbills.Columns.Item(5).Width = 0.15 * w
        dtgrdbills.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        lstpayments.Visible = False
        dtgrdbills.Visible = True

        ' The vendor is reset before ClearFields, so the next vendor search starts from no
        ' selection.
        VendorId = 0
        txtvendorname.Text = ""

        ClearFields()
    End Sub

    Public Sub ClearFields()
        ' Value is set before CustomFormat becomes a blank space, so the blank format survives
        ' even if ValueChanged fires. btnsave_Click treats the blank format as meaning no date has
        ' been picked.
        txtdate.Value = Now()
        txtdate.CustomFormat = " "
        txtdate.Format = DateTimePickerFormat.Custom
        cbopaymentmethods.Text = "SELECT PAYMENT METHOD"
        txtpaymentrefno.Text = ""
        cbobanks.Text = "SELECT BANK"
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        ' Returns to the expenses control and refreshes it there. It also moves the menu
        ' highlighter to the expenses button so the menu matches the control now on top.
        With frmmain.usrctrlexpenses
            .ResourceType = "EXPENSES"
            .LoadDefaults()
            .GetRecords()
            .BringToFront()
            frmmain.lblmenuhighlighter.Top = frmmain.btnexpenses.Top
        End With
    End Sub

    Public Sub LoadBills()
        ' Bills are filtered by the current VendorId and expense type 4. Expenses is told not to
        ' load paid expenses before it fills the grid.
        Dim Url = "vendor_id=" & urlencode(VendorId) & "&expense_type_id=" & urlencode(4)
        Dim ObjExpenses As New Expenses
        ObjExpenses.LoadPaidExpenses = False
        ObjExpenses.Populategrdv(dtgrdbills, Url)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgrdbills.CellContentClick
        If e.RowIndex > -1 Then
            If e.ColumnIndex = 0 Then
                ' EditedFormattedValue gives the box's new state while the edit is still pending.
                ' Ticking copies the full open balance from column 4 into the amount column 5.
                ' Setting column 5 then raises CellValueChanged, which validates the amount.
                If dtgrdbills.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue = True Then
                    dtgrdbills.Rows(e.RowIndex).Cells(5).Value = CDbl(dtgrdbills.Rows(e.RowIndex).Cells(4).Value)
                Else
                    ' When the box is unticked, the row's amount is blanked so the row adds
                    ' nothing to the payment total.
                    dtgrdbills.Rows(e.RowIndex).Cells(0).Value = False
                    dtgrdbills.Rows(e.RowIndex).Cells(5).Value = ""
                End If
            End If
        End If
    End Sub

    Private Sub btnsearch_Click(sender As Object, e As EventArgs) Handles btnsearch.Click
        ' The vendor is cleared first. The search form is closed and shown again so it opens
        ' fresh, and it is tagged with the caller name "CREATE PAYMENT".
        VendorId = 0
        txtvendorname.Text = ""
        frmsearchvendor.Close()
        frmsearchvendor.Show()
        frmsearchvendor.CallerForm = "CREATE PAYMENT"
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgrdbills.CellValueChanged
        If dtgrdbills.Rows.Count > 0 And e.ColumnIndex = 5 Then
            ' Reads the row of the current cell, not e.RowIndex, and checks that row's amount
            ' against its open balance. Values that are not numeric count as 0.
            Dim CrntRow As Integer = dtgrdbills.CurrentCell.RowIndex
            Dim OpnBalance As Double = 0, CrntValue As Double = 0
            If IsNumeric(dtgrdbills.Rows(CrntRow).Cells(5).Value) Then
                CrntValue = dtgrdbills.Rows(CrntRow).Cells(5).Value
            End If
            If IsNumeric(dtgrdbills.Rows(CrntRow).Cells(4).Value) Then
                OpnBalance = dtgrdbills.Rows(CrntRow).Cells(4).Value
            End If
            ' Example: with an open balance of 250, an entry of 300 is rejected and blanked. An
            ' entry of 100 ticks the row. An entry of 0 or of text blanks the cell and unticks the
            ' row.
            If CrntValue > OpnBalance Then
                MsgBox("Value exceeds open balance", vbCritical, "Validation")
                dtgrdbills.CancelEdit()
                dtgrdbills.CurrentCell.Value = ""
                dtgrdbills.RefreshEdit()
            Else
                If CrntValue > 0 Then
                    dtgrdbills.Rows(CrntRow).Cells(0).Value = True
                Else
                    dtgrdbills.Rows(CrntRow).Cells(5).Value = ""
                    dtgrdbills.Rows(CrntRow).Cells(0).Value = False
                End If
            End If
        End If
    End Sub

    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgrdbills.CurrentCellDirtyStateChanged
        ' Commits the pending edit at once, so a tick box change reaches the grid's value and the
        ' CellValueChanged logic straight away instead of waiting until the cell loses focus.
        If Me.dtgrdbills.IsCurrentCellDirty Then
            Me.dtgrdbills.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Public Sub ValidatePayment()
        ' Applies the same open-balance rules as the CellValueChanged handler to the current row.
        ' It differs only in its plainer message and in not cancelling the edit.
        If dtgrdbills.Rows.Count > 0 Then
            Dim CrntRow As Integer = dtgrdbills.CurrentCell.RowIndex
            Dim OpnBalance As Double = 0, CrntValue As Double = 0
            If IsNumeric(dtgrdbills.Rows(CrntRow).Cells(5).Value) Then
                CrntValue = dtgrdbills.Rows(CrntRow).Cells(5).Value
            End If
            If IsNumeric(dtgrdbills.Rows(CrntRow).Cells(4).Value) Then
                OpnBalance = dtgrdbills.Rows(CrntRow).Cells(4).Value
            End If

            If CrntValue > OpnBalance Then
                MsgBox("Value exceeds open balance")
            Else
                If CrntValue > 0 Then
                    dtgrdbills.Rows(CrntRow).Cells(0).Value = True
                Else
                    dtgrdbills.Rows(CrntRow).Cells(5).Value = ""
                    dtgrdbills.Rows(CrntRow).Cells(0).Value = False
                End If
            End If
        End If
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        ' The checks run in order, and the first one that fails shows its message and focuses its
        ' control. The date check relies on the blank-format marker set in ClearFields.
        If txtdate.CustomFormat = " " Then
            MsgBox("Please select a date.", vbCritical, "Validation")
            txtdate.Focus()
        ElseIf cbopaymentmethods.Text = "" Or cbopaymentmethods.Text = "SELECT PAYMENT METHOD" Then
            MsgBox("Please select a payment method.", vbCritical, "Validation")
            cbopaymentmethods.Focus()
        ElseIf RequiresRefNo = "Y" And txtpaymentrefno.Text = "" Then
            MsgBox("Please enter the reference no. of the payment.", vbCritical, "Validation")
            txtpaymentrefno.Focus()
        ElseIf RequiresBank = "Y" And (cbobanks.Text = "" Or cbobanks.Text = "SELECT BANK") Then
            MsgBox("Please select a bank.", vbCritical, "Validation")
            cbobanks.Focus()
        Else
            Dim CheckedCnt As Integer = 0

            ' At least one row must be ticked before anything is built or sent.
            For Each Row As DataGridViewRow In dtgrdbills.Rows
                If Row.Cells(0).Value = True Then
                    CheckedCnt += 1
                End If
            Next

            If CheckedCnt = 0 Then
                MsgBox("Please pay at least one bill.", vbCritical, "Validation")
                dtgrdbills.Focus()
            Else
                Dim PaymentHdr As New PaymentData
                PaymentHdr.vendor_id = VendorId
                PaymentHdr.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
                PaymentHdr.payment_method_id = cbopaymentmethods.SelectedValue
                PaymentHdr.payment_ref_no = txtpaymentrefno.Text
                PaymentHdr.bank_id = cbobanks.SelectedValue.ToString
                Dim PaymentAmount As Double = 0
                ' Only rows with a numeric amount above 0 become BillPayments lines, and the row
                ' Tag supplies expense_id. The header amount is the sum: rows of 100 and 50 give
                ' two lines and amount 150.
                For Each Row In dtgrdbills.Rows
                    Dim Amount As Double = 0

                    If IsNumeric(Row.Cells(5).Value) Then
                        Amount = Row.Cells(5).Value
                    End If


                    If Amount > 0 Then
                        Dim PaymentLine As New BillPayments
                        PaymentLine.expense_id = Row.Tag
                        PaymentLine.amount = Amount
                        PaymentHdr.payments_to_expenses.Add(PaymentLine)
                    End If
                    PaymentAmount += Amount
                Next
                PaymentHdr.amount = PaymentAmount

                Dim serializer As System.Web.Script.Serialization.JavaScriptSerializer = New System.Web.Script.Serialization.JavaScriptSerializer()
                ' JavaScriptSerializer uses the property names as JSON keys, so the snake_case
                ' names of PaymentData and BillPayments form the request body.
                Dim requestBody As String = serializer.Serialize(PaymentHdr) '<-- serialize the object
                Dim ObjJSONRequest As New JSONRequest
                ObjJSONRequest.ResourcePath = "expenses_payments"
                ' A record is created only while the save button reads "&SAVE". After
                ' CreateRecord, the new payment_id is read from the response, the inputs are reset
                ' and the bills are reloaded.
                If btnsave.Text = "&SAVE" Then
                    ObjJSONRequest.CreateRecord(requestBody)
                    btnsave.Enabled = True

                    MsgBox("The payment # " & ObjJSONRequest.JsonObj("payment_id") & " was created succesfully", MsgBoxStyle.Information, "Success")
                    ClearFields()
                    LoadBills()
                End If
            End If
        End If
    End Sub

    Private Sub cbopaymentmethods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbopaymentmethods.SelectedIndexChanged
        ' The placeholder text is ignored. For a real method, its record is fetched to learn
        ' whether a reference number and a bank are needed, and both inputs are reset each time.
        If cbopaymentmethods.Text <> "" And cbopaymentmethods.Text <> "SELECT PAYMENT METHOD" Then
            Dim ObjPaymentmethods As New PaymentMethods
            ObjPaymentmethods.GetRecord(cbopaymentmethods.SelectedValue.ToString)
            Dim JSON = ObjPaymentmethods.JsonObj
            If JSON("requires_payment_ref_no") = "Y" Then
                txtpaymentrefno.Enabled = True
                ' The reference number label takes the caption supplied by the payment method
                ' record.
                lblpaymentrefno.Text = JSON("payment_ref_no_text")
                RequiresRefNo = "Y"
                txtpaymentrefno.Text = ""
            Else
                txtpaymentrefno.Enabled = False
                RequiresRefNo = "N"
                txtpaymentrefno.Text = ""
            End If
            If JSON("requires_bank") = "Y" Then
                cbobanks.Text = "SELECT BANK"
                cbobanks.Enabled = True
                RequiresBank = "Y"
            Else
                cbobanks.Enabled = False
                cbobanks.Text = "SELECT BANK"
                RequiresBank = "N"
            End If
        End If
    End Sub

    Private Sub txtvendorname_TextChanged(sender As Object, e As EventArgs) Handles txtvendorname.TextChanged
        ' Shows the placeholder while the box is empty. Any change of text reloads the bills, so
        ' VendorId has to be set before the vendor name is written.
        If txtvendorname.Text = "" Then
            txtsearchplaceholder.Visible = True
        Else
            txtsearchplaceholder.Visible = False
        End If
        Dim Url = "vendor_id=" & urlencode(VendorId) & "&expense_type_id=" & urlencode(4)
        LoadBills()
    End Sub

    Private Sub txtsearchplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtsearchplaceholder.GotFocus
        ' Sends focus from the placeholder to the real vendor name box behind it.
        txtvendorname.Focus()
    End Sub

    Private Sub lblpayments_Click(sender As Object, e As EventArgs) Handles lblpayments.Click
        ' Switches from the bills grid to the payments list. The columns are rebuilt on every
        ' click, and their seven fractions sum to 1.0 of the list width less 20.
        lstpayments.Visible = True
        dtgrdbills.Visible = False
        Dim plen As Double = lstpayments.Width - 20
        With lstpayments
            .Columns.Clear()
            .Columns.Add("PAYMENT #")
            .Columns(0).Width = 0.1 * plen
            .Columns(0).TextAlign = HorizontalAlignment.Right
            .Columns.Add("DATE")
            .Columns(1).Width = 0.12 * plen
            .Columns.Add("PAYMENT METHOD")
            .Columns(2).Width = 0.2 * plen
            .Columns.Add("REF #")
            .Columns(3).Width = 0.1 * plen
            .Columns.Add("BANK NAME")
            .Columns(4).Width = 0.2 * plen
            .Columns.Add("AMOUNT")
            .Columns(5).Width = 0.1 * plen
            .Columns(5).TextAlign = HorizontalAlignment.Right
            .Columns.Add("CREDIT AMT.")
            .Columns(6).Width = 0.18 * plen
            .Columns(6).TextAlign = HorizontalAlignment.Right

            LoadPayments()
        End With
    End Sub
    Public Sub LoadPayments()
        Dim strUrl As String = ""
        ' Lists the current vendor's payments, with the sort string "-transaction_date, -ref_id"
        ' URL-encoded into the query.
        strUrl = "vendor_id=" & urlencode(VendorId)
        strUrl &= "&sort=" & urlencode("-transaction_date, -ref_id")
        Dim ObjExpensesPayments As New ExpensesPayments
        ObjExpensesPayments.PopulateLstBox(lstpayments, strUrl)
    End Sub


    Private Sub lblbills_Click(sender As Object, e As EventArgs) Handles lblbills.Click
        ' Switches back to the bills grid and reloads it, so any payment saved since the last load
        ' is reflected.
        lstpayments.Visible = False
        dtgrdbills.Visible = True
        LoadBills()
    End Sub

    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        ' Runs on both ValueChanged and CloseUp, so any pick, even of the date already shown,
        ' replaces the blank marker and makes the date count as chosen.
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    Private Sub dtgrdbills_CellClick(sender As Object, e As DataGridViewCellEventArgs)

        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 0 Then ' Check for valid row and correct column (checkbox column)
            Dim row As DataGridViewRow = dtgrdbills.Rows(e.RowIndex)

            ' Get the value of the checkbox cell
            If Convert.ToBoolean(row.Cells("chkpayment").Value) Then
                MessageBox.Show("Selected ID: " & row.Cells(1).Value)
            End If
            MsgBox(e.ColumnIndex)
            If dtgrdbills.Rows(e.RowIndex).Cells(0).Value = True Then
                dtgrdbills.Rows(e.RowIndex).Cells(5).Value = CDbl(dtgrdbills.Rows(e.RowIndex).Cells(4).Value)
            Else
                dtgrdbills.Rows(e.RowIndex).Cells(5).Value = ""
            End If
        End If
    End Sub

    Public Class PaymentData
        Public Property vendor_id As Integer
        Public Property transaction_date As String
        Public Property payment_method_id As Integer
        Public Property payment_ref_no As String
        Public Property bank_id As Integer
        Public Property amount As Double
        ''' <summary>
        ''' Created with New, so BillPayments lines can be added without a null check. Each item is
        ''' serialized as an element of the JSON array.
        ''' </summary>
        Public Property payments_to_expenses As New ArrayList
    End Class
    Public Class BillPayments
        Public Property expense_id As Integer
        Public Property amount As Double
    End Class
End Class
