' Shows one loan account: header labels filled from the account record, plus a single list view
' rebuilt in turn as the transactions, charges or repayment schedule view. Each view loads one
' page through its own records class, keyed by ResourceId and the pagination control's current
' page. DisplayMode records which view the list holds, and the right-click handler uses it to
' choose a context menu. Those menu actions act on the Tag of the first selected row. ResourceId
' must be set before ShowAccount, which fills the header and then shows transactions; the dialogs
' and the report also read ResourceId.
Imports System.Web.Script.Serialization

Public Class LoanAccountControl
    ''' <summary>
    ''' Account id. It is the key for the account lookup, every list request, the dialogs and the
    ''' schedule report.
    ''' </summary>
    Public ResourceId As Integer
    ''' <summary>
    ''' Set by ShowAccount to principal minus disbursal_charges, so 10,000 principal with 250
    ''' charges gives 9,750. It stays 0 until ShowAccount succeeds, and the disburse dialog shows it
    ''' as a fixed amount.
    ''' </summary>
    Public DisbursalAmount As Double
    ''' <summary>
    ''' Holds "TRANSACTIONS", "CHARGES" or "SCHEDULE". It is set only after ShowRecords returns, so
    ''' a failed load keeps the previous mode.
    ''' </summary>
    Public DisplayMode As String
    ''' <summary>
    ''' Taken from the account's client_id. Clicking the client name opens that client's accounts.
    ''' </summary>
    Public ClientId As Integer
    ''' <summary>
    ''' Body of the reversal request. It carries only account_id, so JavaScriptSerializer produces
    ''' one field named account_id.
    ''' </summary>
    Private Class TransactionData
        Public Property account_id As Integer
    End Class
    Public Sub ShowAccount()
        Try
            Dim LoanAccount As New LoansAccounts
            LoanAccount.GetRecord(ResourceId)

            ' Client type 1 joins first, middle and last names with single spaces, so an empty
            ' middle name leaves a double space. Any other type shows the business name.
            If LoanAccount.Account("client_type_id") = 1 Then
                lblclientname.Text = LoanAccount.Account("first_name") & " " & LoanAccount.Account("middle_name") & " " & LoanAccount.Account("last_name")
            Else
                lblclientname.Text = LoanAccount.Account("business_name")
            End If
            lblcustomerid.Text = "ACCOUNT ID : " & LoanAccount.Account("account_id")
            ' The balance is prefixed with the currency code and formatted with separators and two
            ' decimals, so 12345.6 becomes "12,345.60".
            lblaccountbalance.Text = LoanAccount.Account("currency_code") & " " & Format(CDbl(LoanAccount.Account("account_balance")), "#,##0.00")
            ' Default for statuses not matched below, such as 1. It is shown without a currency
            ' code.
            lblpayoffamount.Text = "0.00"
            ' Statuses 2 and 3 show the balance minus waivable interest. For example, a balance of
            ' 1,000 with 150 waivable gives 850.00. Status 0 or 4 and above shows the full
            ' balance.
            If LoanAccount.Account("status_type_id") = 2 Or LoanAccount.Account("status_type_id") = 3 Then
                lblpayoffamount.Text = LoanAccount.Account("currency_code") & " " & Format((CDbl(LoanAccount.Account("account_balance")) - CDbl(LoanAccount.Account("waivable_interest"))), "#,##0.00")
            ElseIf LoanAccount.Account("status_type_id") = 0 Or LoanAccount.Account("status_type_id") >= 4 Then
                lblpayoffamount.Text = LoanAccount.Account("currency_code") & " " & Format(CDbl(LoanAccount.Account("account_balance")), "#,##0.00")
            End If
            lblcreatedon.Text = LoanAccount.Account("created_on")

            ' Late-bound arithmetic on the record values. It feeds the disburse dialog.
            DisbursalAmount = LoanAccount.Account("principal") - LoanAccount.Account("disbursal_charges")

            lblproductname.Text = LoanAccount.Account("product_name")
            lblaccountstatus.Text = LoanAccount.Account("status_type_name")
            ClientId = LoanAccount.Account("client_id")

            ' A non-empty profile_photo is a hex string, turned into bytes and then an image. An
            ' empty one falls back to the picture box's InitialImage.
            If LoanAccount.Account("profile_photo") <> "" Then
                picclient.Image = byteArrayToImage(HexToByteArray(LoanAccount.Account("profile_photo")))
            Else
                picclient.Image = picclient.InitialImage
            End If
            Dim formatimage As New FormatImages
            formatimage.Round(picclient)
            ' Reloads the list as transactions using the current pagination page, which is not
            ' reset here.
            ShowTransactions()
            frmmain.lblnavigation.Text = "Home ➤ Loan Account # " & ResourceId
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the shared list view as the transactions view and loads one page into it.
    ''' </summary>
    Public Sub ShowTransactions()
        Try
            ' Moves the highlight bar under the active tab button.
            lblhightlight.Left = btntransactions.Left

            usrctrlpagination.Visible = True
            ' The same list view serves all three views, so groups, columns and rows from the
            ' previous view are removed first. The charges groups would otherwise stay.
            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()
            With lstrecords
                ' Column widths are fractions of the list width less 20, and they add up to 1.0.
                ' With a width of 820, w is 800, giving 120, 160, 240, 88, 88 and 104.
                Dim w As Double = lstrecords.Width - 20
                .Columns.Add("TRANS. #")
                .Columns(0).Width = 0.15 * w
                .Columns.Add("DATE")
                .Columns(1).Width = 0.2 * w
                .Columns(1).TextAlign = HorizontalAlignment.Left
                .Columns.Add("DESCRIPTION")
                .Columns(2).Width = 0.3 * w
                .Columns.Add("CREDIT")
                .Columns(3).Width = 0.11 * w
                .Columns(3).TextAlign = HorizontalAlignment.Right
                .Columns.Add("DEBIT")
                .Columns(4).Width = 0.11 * w
                .Columns(4).TextAlign = HorizontalAlignment.Right
                .Columns.Add("BALANCE")
                .Columns(5).Width = 0.13 * w
                .Columns(5).TextAlign = HorizontalAlignment.Right
            End With

            Dim LoanAccount As New LoansAccountsTransactions
            Dim myrequest As String = ""
            ' The query starts with "&" and holds the URL-encoded account id and page. ShowRecords
            ' sends it and fills lstrecords.
            myrequest &= "&account_id=" & urlencode(ResourceId)
            myrequest &= "&page=" & urlencode(usrctrlpagination.Page)
            LoanAccount.ShowRecords(lstrecords, myrequest)
            DisplayMode = "TRANSACTIONS"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btntransactions_Click(sender As System.Object, e As System.EventArgs) Handles btntransactions.Click
        ' Each tab click starts its view on page 1 rather than on the page the previous view had
        ' reached.
        usrctrlpagination.Page = 1
        ShowTransactions()
    End Sub

    Private Sub btncharges_Click(sender As System.Object, e As System.EventArgs) Handles btncharges.Click
        usrctrlpagination.Page = 1
        ShowCharges()
    End Sub
    ''' <summary>
    ''' Rebuilds the list as the charges view, with two groups, and loads one page.
    ''' </summary>
    Public Sub ShowCharges()
        Try
            lblhightlight.Left = btncharges.Left

            usrctrlpagination.Visible = True
            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()
            ' The two groups are created before the records load, so they exist when the list is
            ' filled.
            lstrecords.Groups.Add(New ListViewGroup("RECURRING CHARGES", HorizontalAlignment.Left))
            lstrecords.Groups.Add(New ListViewGroup("ONE TIME CHARGES", HorizontalAlignment.Left))

            With lstrecords
                ' The widths 0.15, 0.26, 0.12, 0.15, 0.22 and 0.1 add up to 1.0 of w.
                Dim w As Double = lstrecords.Width - 20
                .Columns.Add("DATE")
                .Columns(0).Width = 0.15 * w
                .Columns.Add("CHARGE NAME")
                .Columns(1).Width = 0.26 * w
                .Columns(1).TextAlign = HorizontalAlignment.Left
                .Columns.Add("CHARGE TYPE")
                .Columns(2).Width = 0.12 * w
                .Columns.Add("TIME OF CHARGE")
                .Columns(3).Width = 0.15 * w
                .Columns.Add("AMOUNT OR RATE")
                .Columns(4).Width = 0.22 * w
                .Columns(4).TextAlign = HorizontalAlignment.Right
                .Columns.Add("ACTIVE")
                .Columns(5).Width = 0.1 * w
                .Columns(5).TextAlign = HorizontalAlignment.Center
            End With

            Dim LoanAccount As New LoansAccountsCharges
            Dim myrequest As String = ""
            myrequest &= "&account_id=" & urlencode(ResourceId)
            myrequest &= "&page=" & urlencode(usrctrlpagination.Page)
            LoanAccount.ShowRecords(lstrecords, myrequest)
            DisplayMode = "CHARGES"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the list as the nine-column schedule view and loads one page.
    ''' </summary>
    Public Sub ShowSchedule()
        Try
            lblhightlight.Left = btnschedule.Left

            usrctrlpagination.Visible = True
            lstrecords.Groups.Clear()
            lstrecords.Columns.Clear()
            lstrecords.Items.Clear()
            With lstrecords
                ' The widths 0.08 and 0.12, five columns of 0.11, then 0.12 and 0.13 add up to 1.0
                ' of w.
                Dim w As Double = lstrecords.Width - 20
                .Columns.Add("#")
                .Columns(0).Width = 0.08 * w
                .Columns(0).TextAlign = HorizontalAlignment.Left
                .Columns.Add("DATE")
                .Columns(1).Width = 0.12 * w
                .Columns(1).TextAlign = HorizontalAlignment.Left
                .Columns.Add("PRINCIPAL")
                .Columns(2).Width = 0.11 * w
                .Columns(2).TextAlign = HorizontalAlignment.Right
                .Columns.Add("INTEREST")
                .Columns(3).Width = 0.11 * w
                .Columns(3).TextAlign = HorizontalAlignment.Right
                .Columns.Add("FEES")
                .Columns(4).Width = 0.11 * w
                .Columns(4).TextAlign = HorizontalAlignment.Right
                .Columns.Add("PENALTY")
                .Columns(5).Width = 0.11 * w
                .Columns(5).TextAlign = HorizontalAlignment.Right
                .Columns.Add("TOTAL")
                .Columns(6).Width = 0.12 * w
                .Columns(6).TextAlign = HorizontalAlignment.Right
                .Columns.Add("PAYMENTS")
                .Columns(7).Width = 0.11 * w
                .Columns(7).TextAlign = HorizontalAlignment.Right

                .Columns.Add("BALANCE")
                .Columns(8).Width = 0.13 * w
                .Columns(8).TextAlign = HorizontalAlignment.Right
            End With

            Dim LoanAccount As New LoansAccountsSchedules
            Dim myrequest As String = ""
            myrequest &= "&account_id=" & urlencode(ResourceId)
            myrequest &= "&page=" & urlencode(usrctrlpagination.Page)
            LoanAccount.ShowRecords(lstrecords, myrequest)
            DisplayMode = "SCHEDULE"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    Private Sub btnschedule_Click(sender As System.Object, e As System.EventArgs) Handles btnschedule.Click
        usrctrlpagination.Page = 1
        ShowSchedule()
    End Sub

    Private Sub btndisburse_Click(sender As System.Object, e As System.EventArgs) Handles btndisburse.Click
        ' Properties are set on the form's default instance before it opens modally over the main
        ' form.
        With frmcreatetransaction
            .lblformtitlebar.Text = "Disburse Loan"
            ' The disbursal amount is fixed to DisbursalAmount, and the box is disabled so it
            ' cannot be edited.
            .txtamount.Text = DisbursalAmount
            .txtamount.Enabled = False
            .Resource = "loans_accounts_disbursals"
            .ResourceId = ResourceId
            .TransType = "D"
            .ClientName = lblclientname.Text

            .ShowDialog(frmmain)
        End With
    End Sub

    Private Sub btnmakepayment_Click(sender As System.Object, e As System.EventArgs) Handles btnmakepayment.Click
        ' Same dialog as disbursal with TransType "P" and the transactions resource. This handler
        ' does not set the amount box.
        With frmcreatetransaction
            .lblformtitlebar.Text = "Create a loan payment"
            .Resource = "loans_accounts_transactions"
            .ResourceId = ResourceId
            .TransType = "P"
            .ClientName = lblclientname.Text

            .ShowDialog(frmmain)
        End With
    End Sub

    Private Sub btnaddcharge_Click(sender As System.Object, e As System.EventArgs) Handles btnaddcharge.Click
        Try
            ' Opens the charge dialog in add mode for this account.
            With frmapplycharge
                .AppliesTo = "LOANS"
                .ResourceId = ResourceId
                .Resource = "loans_accounts_charges"
                .ShowDialog(frmmain)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Handles both the status label and the menu item. The status form is closed, given the
    ''' account and resource path, then shown modally.
    ''' </summary>
    Private Sub lblaccountstatus_Click(sender As System.Object, e As System.EventArgs) Handles lblaccountstatus.Click, ToolStripMenuItem2.Click
        frmaccountstatus.Close()
        frmaccountstatus.ResourceId = ResourceId
        frmaccountstatus.AppliesTo = "LOANS"
        frmaccountstatus.ResourcePath = "loans_accounts_statuses"
        frmaccountstatus.ShowDialog()
    End Sub

    Private Sub mnudeletecharge_Click(sender As System.Object, e As System.EventArgs) Handles mnudeletecharge.Click
        Try

            ' Only a Yes answer deletes. The record id is the Tag of the first selected row, and
            ' with no selection Item(0) throws into the catch.
            If MsgBox("Are you sure that you want to delete the record?", vbQuestion + vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                Dim myrequest As New JSONRequest
                myrequest.ResourcePath = "loans_accounts_charges"
                myrequest.DeleteRecord(lstrecords.SelectedItems.Item(0).Tag)

                MsgBox("The resource was deleted.", vbInformation, myrequest.HttpStatusCode & " Success")
                ' ShowAccount refreshes the header figures and switches the list to transactions,
                ' so ShowCharges must follow to return to the charges view.
                ShowAccount()
                ShowCharges()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Only right clicks open a menu: reverse in the transactions view, charge actions in the
    ''' charges view, and none in the schedule view.
    ''' </summary>
    Private Sub lstrecords_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lstrecords.MouseClick
        Try
            If DisplayMode = "TRANSACTIONS" Then
                If e.Button = MouseButtons.Right Then
                    ctxmnureversetransaction.Show(Cursor.Position)
                End If
            ElseIf DisplayMode = "CHARGES" Then
                If e.Button = MouseButtons.Right Then
                    ctxmnucharges.Show(Cursor.Position)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub mnureversetransaction_Click(sender As System.Object, e As System.EventArgs) Handles mnureversetransaction.Click
        Try
            If MsgBox("Are you sure that you want to reverse the transaction?", vbQuestion + vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                ' Sends the selected transaction's Tag as the record id, with a JSON body holding
                ' only the account id.
                Dim myrequest As New JSONRequest
                myrequest.ResourcePath = "loans_accounts_transactions"
                Dim mobjJsondata As New TransactionData
                mobjJsondata.account_id = ResourceId
                Dim serializer As New JavaScriptSerializer
                Dim myjsondata As String = serializer.Serialize(mobjJsondata)
                myrequest.UpdateRecord(lstrecords.SelectedItems.Item(0).Tag, myjsondata)

                MsgBox("The transaction was reversed.", vbInformation, myrequest.HttpStatusCode & " Success")
                ' Reloads the header and the transactions list on the current page, so the
                ' reversal shows in both.
                ShowAccount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub mnueditcharge_Click(sender As System.Object, e As System.EventArgs) Handles mnueditcharge.Click
        Try
            ' A fresh form, so the update mode set below does not stay on the one ADD CHARGE shows.
            frmapplycharge.Dispose()
            ' The dialog opens non-modally through Show, and the remaining properties are set
            ' while it is open.
            With frmapplycharge
                .AppliesTo = "LOANS"
                .Show()
                ' Here ResourceId is the selected charge row's Tag, not the account id.
                .ResourceId = lstrecords.SelectedItems.Item(0).Tag
                .Resource = "loans_accounts_charges"
                .btnsave.Text = "&UPDATE"
                ' Subitem 1 is the CHARGE NAME column. Its text selects the matching charge in the
                ' combo.
                Dim str As String = lstrecords.SelectedItems.Item(0).SubItems.Item(1).Text
                .cbocharges.Text = str
                ' The active combo is enabled only on this edit path.
                .cboactive.Enabled = True

            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btnmore_Click(sender As Object, e As EventArgs) Handles btnmore.Click
        ' Opens the more menu at the mouse position.
        ctxmnumore.Show(Cursor.Position)
    End Sub

    Private Sub ScheduleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScheduleToolStripMenuItem.Click
        Try
            ' The report holds every installment, loaded apart from the list on screen, which
            ' stays on the page the user is viewing.
            Dim schedule As New JSONRequest
            schedule.ResourcePath = "loans_accounts_schedules"
            schedule.GetRecords("&account_id=" & urlencode(ResourceId) & "&per_page=-1")

            ' Columns are untyped, so every value is stored as already formatted text. The table
            ' name matches the report data source name added below.
            Dim mydatatable As New DataTable("dtloanschedule")
            With mydatatable
                .Columns.Add("installment_no")
                .Columns.Add("installment_date")
                .Columns.Add("principal")
                .Columns.Add("interest")
                .Columns.Add("fees")
                .Columns.Add("penalties")
                .Columns.Add("total")
                .Columns.Add("payments")
                .Columns.Add("balance")
            End With


            For Each rec In schedule.JsonArray
                Dim mydatarow As DataRow = mydatatable.NewRow
                ' The figures are worked out as the schedule list works them out.
                Dim installment As Double = CDbl(rec("principal_original")) + CDbl(rec("interest_original")) + CDbl(rec("fee_derived")) + CDbl(rec("penalty_derived"))
                ' Waived interest counts as paid. For principal 500, interest 50 and fees 10, the
                ' total is 560. With 200 principal and 50 interest paid, payments are 250 and the
                ' balance is 310.
                Dim paid As Double = CDbl(rec("principal_paid")) + CDbl(rec("interest_paid")) + CDbl(rec("interest_waived")) + CDbl(rec("fee_paid")) + CDbl(rec("penalty_paid"))
                mydatarow("installment_no") = rec("installment_no")
                ' Dates use a two-digit day, a short month name and a four-digit year.
                mydatarow("installment_date") = Format(CDate(rec("installment_date")), "dd/MMM/yyyy")
                mydatarow("principal") = Format(CDbl(rec("principal_original")), "#,##0.00")
                mydatarow("interest") = Format(CDbl(rec("interest_original")), "#,##0.00")
                mydatarow("fees") = Format(CDbl(rec("fee_derived")), "#,##0.00")
                mydatarow("penalties") = Format(CDbl(rec("penalty_derived")), "#,##0.00")
                mydatarow("total") = Format(installment, "#,##0.00")
                mydatarow("payments") = Format(paid, "#,##0.00")
                mydatarow("balance") = Format(installment - paid, "#,##0.00")
                mydatatable.Rows.Add(mydatarow)
                ' Lets the window process messages while the rows are built.
                Application.DoEvents()
            Next

            ' Uses the main form's shared report viewer, so state left by an earlier report is
            ' replaced below.
            Dim viewer As Microsoft.Reporting.WinForms.ReportViewer = frmmain.usrctrlreportviewer.rptvwr

            viewer.LocalReport.ReportEmbeddedResource = "SelmeLix.rptloanschedule.rdlc"
            Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            ' The padding spaces inside the label texts line up the header lines in the report.
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("rprtitle", ReportHeader, True))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("rprclientname", "CLIENT NAME       : " & lblclientname.Text, True))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("rpraccountid", "ACCOUNT ID           : " & ResourceId, True))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("rpraccountstatus", "ACCOUNT STATUS : " & lblaccountstatus.Text, True))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("rprproductname", "PRODUCT NAME  : " & lblproductname.Text, True))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("rprnotes", "LOAN ACCOUNT # " & ResourceId, True))
            viewer.LocalReport.SetParameters(parameters)
            ' Removes data sources from any earlier report before this schedule table is attached.
            viewer.LocalReport.DataSources.Clear()

            viewer.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("dtloanschedule", mydatatable))

            ' Set DisplayMode to PrintLayout mode.
            viewer.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ' Page-width zoom in print layout, portrait orientation.
            viewer.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
            viewer.ZoomPercent = 100
            viewer.PrinterSettings.DefaultPageSettings.Landscape = False

            viewer.LocalReport.Refresh()
            ' Both refreshes run after the parameters and data are set, so the viewer renders the
            ' new report.
            viewer.RefreshReport()

            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Loan Schedule"
                ' Shows the report viewer above the main form's other panels.
                .usrctrlreportviewer.BringToFront()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub StatementToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles StatementToolStripMenuItem1.Click
        ' The statement form is closed, prefilled with this account id and the bulk statements
        ' path, then shown non-modally.
        frmrptaccountstatement.Close()
        frmrptaccountstatement.txtaccountid.Text = ResourceId
        frmrptaccountstatement.ResourcePath = "loans_accounts_bulk_statements"
        frmrptaccountstatement.Show()
    End Sub

    Private Sub lblclientname_Click(sender As Object, e As EventArgs) Handles lblclientname.Click
        ' Loads the accounts of this account's client into the main form's client account control.
        With frmmain.usrctrlclientaccount
            .ResourceId = ClientId
            .LoadAccounts()
        End With
    End Sub
End Class
