' Expenses and ExpensesPayments fetch records through JSONRequest and show them in WinForms
' controls: list views with alternating row colours, a selectable grid, and the expense edit form
' on the main window. Each method creates its own JSONRequest and sets ResourcePath before calling
' GetRecords or GetRecord, then reads JsonArray or JsonObj. The expense list also pushes the
' response's page number and page count into the pagination control of the main form's expenses
' view. Any failure is rethrown as a new Exception that carries the original message.
Imports System.Web.Script.Serialization

Public Class Expenses
    ''' <summary>
    ''' Read by Populategrdv: when True every returned expense gets a row; when False only expenses
    ''' with an outstanding balance do.
    ''' </summary>
    Public LoadPaidExpenses As Boolean = True
    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub
    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()
            Dim oReq = New JSONRequest
            oReq.ResourcePath = "expenses"
            oReq.GetRecords(strparams)
            Dim r As Integer = 0

            ' The counter r doubles as the index of the item just added, because the list was
            ' cleared first and r rises once per record.
            For Each obj In oReq.JsonArray
                With lbox
                    Dim tDate As New Date
                    tDate = obj("transaction_date")
                    .Items.Add(tDate.ToString("dd/MMM/yyyy"))
                    .Items(r).Tag = obj("expense_id")

                    ' Even positions are Gainsboro and odd positions are White, so row colours
                    ' alternate.
                    If r Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If
                    With .Items(.Items.Count - 1).SubItems
                        .Add(obj("expense_id"))
                        .Add(obj("expense_type_name"))
                        .Add(obj("reference_no"))
                        .Add(obj("vendor_name"))
                        ' Amounts use the "#,##0.00" pattern, so 1234.5 is shown as "1,234.50".
                        .Add(Format(CDbl(obj("grand_total_amount")), "#,##0.00"))
                        .Add(Format(CDbl(obj("payments")), "#,##0.00"))
                        ' Balance column is grand total minus payments; a total of 150 with 40
                        ' paid shows "110.00".
                        .Add(Format(CDbl(obj("grand_total_amount") - CDbl(obj("payments"))), "#,##0.00"))
                    End With
                End With
                r += 1
            Next
            ' Page and total pages from the response let the pagination control show, for example,
            ' "Page 2 of 5".
            With My.Forms.frmmain.usrctrlexpenses.PaginationControl
                .UsrCtrl = My.Forms.frmmain.usrctrlexpenses
                .Page = oReq.JsonPage
                .TotalPages = oReq.JsonTotalPages
                .lblnavigation.Text = "Page " & oReq.JsonPage & " of " & oReq.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each row holds an unchecked checkbox, the date, the reference, the total and the balance,
    ''' and the row's Tag holds expense_id.
    ''' </summary>
    Public Sub Populategrdv(ByVal grdv As DataGridView, ByVal strparams As String)
        Try
            grdv.Rows.Clear()
            Dim oReq = New JSONRequest
            oReq.ResourcePath = "expenses"
            oReq.GetRecords(strparams)
            For Each obj In oReq.JsonArray
                If LoadPaidExpenses Then
                    With grdv
                        .Rows.Add(False, Format(DateValue(obj("transaction_date")), "dd/MM/yyyy"), obj("reference_no"), Format(CDbl(obj("grand_total_amount")), "#,##0.00"), Format(CDbl(obj("grand_total_amount")) - CDbl(obj("payments")), "#,##0.00"))
                        .Rows(.Rows.Count - 1).Tag = obj("expense_id")
                    End With
                End If
                ' With LoadPaidExpenses False, an expense of 100 with 100 paid has a balance of 0
                ' and gets no row; the two If blocks exclude each other, so a record is never
                ' added twice.
                Dim balance As Double = CDbl(obj("grand_total_amount")) - CDbl(obj("payments"))
                If LoadPaidExpenses = False And balance > 0 Then
                    With grdv
                        .Rows.Add(False, Format(DateValue(obj("transaction_date")), "dd/MM/yyyy"), obj("reference_no"), Format(CDbl(obj("grand_total_amount")), "#,##0.00"), Format(CDbl(obj("grand_total_amount")) - CDbl(obj("payments")), "#,##0.00"), "")
                        .Rows(.Rows.Count - 1).Tag = obj("expense_id")
                    End With
                End If
                ' Only the last row is coloured on each pass; if the current expense was skipped,
                ' that row keeps the same colour because the row count is unchanged.
                If grdv.Rows.Count > 0 Then
                    ' Rows at even positions are Gainsboro and rows at odd positions are White,
                    ' alternating like the list view.
                    If (grdv.Rows.Count - 1) Mod 2 = 0 Then
                        grdv.Rows(grdv.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Gainsboro
                    Else
                        grdv.Rows(grdv.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                    End If
                End If
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one expense by id and fills the create-expense control with it so that saving updates
    ''' the record.
    ''' </summary>
    Public Sub EditRecord(ByVal ResourceId As Double)
        Try
            Dim oRec = New JSONRequest
            oRec.ResourcePath = "expenses"
            oRec.GetRecord(ResourceId)
            ' An expense of type 4 that already has payments is rejected with a message, and the
            ' form is left untouched.
            If oRec.JsonObj("expense_type_id") = 4 And CDbl(oRec.JsonObj("payments")) > 0 Then
                MsgBox("The bill can not be edited due to payments applied to it.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Validation")
                Exit Sub
            End If
            With My.Forms.frmmain.usrctrlcreateexpense
                .LoadDefaults()
                .ExpenseTypeId = oRec.JsonObj("expense_type_id")
                If oRec.JsonObj("expense_type_id") = 4 Then
                    .HidePaymentDetails()
                End If
                ' The date is first set to its minimum and then replaced by the transaction date
                ' further down.
                .txtdate.Value = .txtdate.MinDate
                .VendorId = oRec.JsonObj("vendor_id")
                .txtvendorname.Text = oRec.JsonObj("vendor_name")
                ' ResourceId together with the "&UPDATE" caption marks the form as editing an
                ' existing expense.
                .ResourceId = oRec.JsonObj("expense_id")
                .btnsave.Text = "&UPDATE"
                .BringToFront()
                .txtdate.Value = oRec.JsonObj("transaction_date")
                .txtreferenceno.Text = oRec.JsonObj("reference_no")
                .txtduedate.Value = oRec.JsonObj("due_date")
                .txtshippingamount.Text = Math.Round(CDbl(oRec.JsonObj("shipping_amount")), 2)
                .txtdiscountamount.Text = Math.Round(CDbl(oRec.JsonObj("discount_amount")), 2)
                ' The item grid is cleared before the loop, so r always matches the index of the
                ' row just added.
                Dim r As Integer = 0
                .dtgrdexpenseitems.Rows.Clear()
                For Each obj In oRec.JsonObj("expenses_items")
                    .dtgrdexpenseitems.Rows.Add()
                    ' GlAccounts.AccountText gets the target cell together with the account id to
                    ' produce the text for the account column.
                    .dtgrdexpenseitems.Rows(r).Cells(0).Value = GlAccounts.AccountText(.dtgrdexpenseitems.Rows(r).Cells(0), obj("gl_account_id"))
                    .dtgrdexpenseitems.Rows(r).Cells(1).Value = obj("description")
                    .dtgrdexpenseitems.Rows(r).Cells(2).Value = Format(CDbl(obj("quantity")), "#,##0.00")
                    .dtgrdexpenseitems.Rows(r).Cells(3).Value = Format(CDbl(obj("unit_price")), "#,##0.00")
                    r += 1
                Next
                ' Under Mono the current cell's editor (EditOnEnter) opened before the fill; it is refreshed to
                ' show the loaded account, which it would otherwise overwrite with its old text.
                .dtgrdexpenseitems.RefreshEdit()

                ' Every payment overwrites the same fields, so the form ends up showing the last
                ' payment's method, reference and bank; the bank name is set only when bank_id is
                ' positive.
                For Each obj In oRec.JsonObj("expenses_payments")
                    .cbopaymentmethods.Text = obj("payment_method_name")
                    .txtpaymentrefno.Text = obj("payment_ref_no")
                    If obj("bank_id") > 0 Then
                        .cbobanks.Text = obj("bank_name")
                    End If
                Next
                ' Totals are recalculated only after all items, shipping and discount have been
                ' loaded.
                .CalculateTotal()
                .dtgrdexpenseitems.AllowUserToAddRows = True
            End With


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class

''' <summary>
''' Lists expense payments in a list view, with each item tagged by its payment id and rows coloured
''' alternately.
''' </summary>
Public Class ExpensesPayments
    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub
    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()
            Dim oReq = New JSONRequest
            oReq.ResourcePath = "expenses_payments"
            oReq.GetRecords(strparams)
            Dim r As Integer = 0

            For Each obj In oReq.JsonArray
                With lbox
                    ' The payment id serves as both the item's first column and its Tag.
                    .Items.Add(obj("payment_id"))
                    .Items(r).Tag = obj("payment_id")

                    If r Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If
                    With .Items(.Items.Count - 1).SubItems
                        Dim tDate As New Date
                        tDate = obj("transaction_date")
                        .Add(tDate.ToString("dd/MMM/yyyy"))
                        .Add(obj("payment_method_name"))
                        .Add(obj("payment_ref_no"))
                        .Add(obj("bank_name"))
                        .Add(Format(CDbl(obj("amount")), "#,##0.00"))
                        ' The last column is always filled with 0.
                        .Add(0)
                    End With
                End With
                r += 1
            Next


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
