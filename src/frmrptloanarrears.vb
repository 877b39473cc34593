' Lets the user pick an office, a loan product and a loan officer, then fetches matching arrears
' records as JSON from the "loans_accounts_arrears" resource and renders them through the embedded
' arrears report in the main form's report viewer. Load fills the three combo boxes, each with a
' leading "ALL ..." entry. The preview click validates the boxes, builds the query, copies each
' record into a DataTable of formatted text, and passes that table and the filter captions to the
' viewer. The two title-bar handlers share the Pos field to let the user drag the window.
Imports Microsoft.Reporting.WinForms
Public Class frmrptloanarrears
    ''' <summary>
    ''' Last screen mouse position seen over the title bar or its label; each move handler adds the
    ''' change since then to the form location.
    ''' </summary>
    Dim Pos As Point
    Private Sub frmrptledgerstatements_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The preview handler compares against these "ALL ..." captions to skip a filter, so
            ' the strings here and there must stay identical.
            Call (New Offices).PopulateCombobox(cbooffices, "ALL OFFICES")
            Call (New LoansProducts).PopulateCombobox(cboproducts, "ALL PRODUCTS")

            With New SelmeLix.SystemUsers
                ' The flag is set on the same instance before the call that fills the loan officer
                ' list.
                .IsLoanOfficer = True
                Call .PopulateCombobox(cboloanofficers, "ALL LOAN OFFICERS")
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnpreview_Click(sender As Object, e As EventArgs) Handles btnpreview.Click
        Try


            ' An empty Text means nothing is selected; each check focuses the empty box and stops
            ' before any request is made.
            If cbooffices.Text = "" Then
                MsgBox("Please select an office.", MsgBoxStyle.Critical, "Validation")
                cbooffices.Focus()
                Exit Sub
            ElseIf cboproducts.Text = "" Then
                MsgBox("Please select a product.", MsgBoxStyle.Critical, "Validation")
                cboproducts.Focus()
                Exit Sub
            ElseIf cboloanofficers.Text = "" Then
                MsgBox("Please select a loan officer.", MsgBoxStyle.Critical, "Validation")
                cboloanofficers.Focus()
                Exit Sub
            End If


            Dim lv_objJSON As New JSONRequest
            Dim lv_strURL As String = ""
            ' The query always starts with per_page and adds each other filter only when its box
            ' is off its ALL caption, so choosing all three ALL entries sends per_page alone.
            lv_strURL &= "per_page=" & urlencode(-1)
            If cboproducts.Text <> "ALL PRODUCTS" Then
                lv_strURL &= "&product_id=" & urlencode(cboproducts.SelectedValue.ToString)
            End If

            If cbooffices.Text <> "ALL OFFICES" Then
                lv_strURL &= "&office_id=" & urlencode(cbooffices.SelectedValue.ToString)
            End If

            If cboloanofficers.Text <> "ALL LOAN OFFICERS" Then
                lv_strURL &= "&loan_officer_id=" & urlencode(cboloanofficers.SelectedValue.ToString)
            End If

            lv_objJSON.ResourcePath = "loans_accounts_arrears"
            lv_objJSON.GetRecords(lv_strURL)
            Dim lv_JsonData As Object
            ' Columns added by name alone are String typed, so every amount is stored as already
            ' formatted text; the table name must match the data source name used for the report
            ' below.
            Dim lv_objarrersdt As New DataTable("dtloanarrears")
            With lv_objarrersdt.Columns
                .Add("account_id")
                .Add("client_id")
                .Add("client_name")
                .Add("telephone")
                .Add("principal")
                .Add("interest_amount")
                .Add("total_fees")
                .Add("total_penalties")
                .Add("loan_amount")
                .Add("total_payments")
                .Add("account_balance")
                .Add("late_amount")
            End With

            For Each lv_JsonData In lv_objJSON.JsonArray
                Dim lv_row As DataRow = lv_objarrersdt.NewRow
                lv_row("account_id") = lv_JsonData("account_id")
                lv_row("client_id") = lv_JsonData("client_id")
                ' A client_type_id of 1 gets first and last name joined by a space; any other type
                ' uses business_name.
                If lv_JsonData("client_type_id") = 1 Then
                    lv_row("client_name") = lv_JsonData("first_name") & " " & lv_JsonData("last_name")
                Else
                    lv_row("client_name") = lv_JsonData("business_name")
                End If
                lv_row("telephone") = lv_JsonData("telephone")
                lv_row("principal") = Format(CDbl(lv_JsonData("principal")), "#,##0.00")
                lv_row("interest_amount") = Format(CDbl(lv_JsonData("interest_amount")), "#,##0.00")
                lv_row("total_fees") = Format(CDbl(lv_JsonData("total_fees")), "#,##0.00")
                lv_row("total_penalties") = Format(CDbl(lv_JsonData("total_penalties")), "#,##0.00")
                ' Loan amount is summed here from the raw values: principal 1000, interest 150,
                ' fees 20 and penalties 5 give 1,175.00.
                Dim lv_loan_amount As Double = CDbl(lv_JsonData("principal")) + CDbl(lv_JsonData("interest_amount")) + CDbl(lv_JsonData("total_fees")) + CDbl(lv_JsonData("total_penalties"))
                lv_row("loan_amount") = Format(lv_loan_amount, "#,##0.00")
                lv_row("total_payments") = Format(CDbl(lv_JsonData("total_payments")), "#,##0.00")
                lv_row("account_balance") = Format(CDbl(lv_JsonData("account_balance")), "#,##0.00")
                lv_row("late_amount") = Format(CDbl(lv_JsonData("late_amount")), "#,##0.00")
                lv_objarrersdt.Rows.Add(lv_row)
            Next

            With frmmain.usrctrlreportviewer.rptvwr
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rptloanarrears.rdlc"
                Dim RptParams As New List(Of ReportParameter)

                Dim rprtitle As New ReportParameter("rprtitle", ReportHeader, True)
                RptParams.Add(rprtitle)
                Dim rproffice As New ReportParameter("rproffice", cbooffices.Text, True)
                RptParams.Add(rproffice)
                Dim rprproduct As New ReportParameter("rprproduct", cboproducts.Text, True)
                RptParams.Add(rprproduct)
                ' Office and product captions go in as shown, including the ALL captions; only the
                ' officer caption gets a prefix.
                Dim rprloanofficer As New ReportParameter("rprloanofficer", "LOAN OFFICER: " & cboloanofficers.Text, True)
                RptParams.Add(rprloanofficer)
                .LocalReport.SetParameters(RptParams)
                ' Clearing removes any data source left on the viewer by an earlier preview,
                ' leaving only this table bound.
                .LocalReport.DataSources.Clear()
                .LocalReport.DataSources.Add(New ReportDataSource("dtloanarrears", lv_objarrersdt))
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                .ZoomPercent = 100
                ' Page setup is applied before the refresh calls so the rendered layout picks it
                ' up.
                .PrinterSettings.DefaultPageSettings.Landscape = True
                Dim PageSet As New PageSettings
                PageSet.SetPage(True)
                .SetPageSettings(PageSet.Settings)
                .LocalReport.Refresh()
                .RefreshReport()
            End With

            ' The report appears by raising the viewer control inside the main form; this form
            ' stays open.
            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Loan Arrears Report"
                .usrctrlreportviewer.BringToFront()
            End With
        Catch ex As Exception
            ' Any failure, including a failed request or an amount CDbl cannot convert, ends here
            ' with the button enabled.
            btnpreview.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Cancel and close both just close the form.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        ' While the left button is held the form moves by the mouse delta; Pos updates on every
        ' move, even with no button, so a drag starts from the current point instead of jumping.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        ' Same drag logic for the panel, sharing Pos with the label handler so a drag can cross
        ' between them.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub
End Class
