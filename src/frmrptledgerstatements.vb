' Builds a ledger statement report for one chosen account and date range, using data fetched from
' the ledger_statements JSON resource. The Load handler fills the account list, and the preview
' handler checks the choice, queries the API, copies each returned record into a DataTable of
' display-formatted strings, and binds that table to the report viewer on the main form. The title
' bar and panel handlers let the user drag the window.
Imports Microsoft.Reporting.WinForms

Public Class frmrptledgerstatements
    ''' <summary>
    ''' The "SELECT ACCOUNT" placeholder passed here is the same text the preview handler rejects as
    ''' no selection.
    ''' </summary>
    Private Sub frmrptledgerstatements_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim glacc As New GlAccounts
        glacc.PopulateCombobox(cboaccounts, "", "SELECT ACCOUNT")
    End Sub

    Private Sub btnpreview_Click(sender As Object, e As EventArgs) Handles btnpreview.Click
        Try
            If cboaccounts.Text = "" Or cboaccounts.Text = "SELECT ACCOUNT" Then
                MsgBox("Please select an account.", MsgBoxStyle.Critical, "Validation")
                cboaccounts.Focus()
                Exit Sub
            End If

            'READ JSON APIs
            Dim jsonreq As JSONRequest
            jsonreq = New JSONRequest

            Dim qrystr As String
            qrystr = ""

            ' Each value is URL-encoded, and both dates are sent as yyyy-MM-dd whatever the local
            ' date format is.
            qrystr &= "per_page=" & urlencode(-1)
            qrystr &= "&start_date=" & urlencode(Format(txtstartdate.Value, "yyyy-MM-dd"))
            qrystr &= "&end_date=" & urlencode(Format(txtenddate.Value, "yyyy-MM-dd"))
            qrystr &= "&gl_account_id=" & urlencode(cboaccounts.SelectedValue.ToString)

            jsonreq.ResourcePath = "ledger_statements"
            ' GetRecords fills JsonArray, which the loop below reads.
            jsonreq.GetRecords(qrystr)

            Dim DTledgerstatements As DataTable
            DTledgerstatements = New DataTable("dtledgerstatements")

            ' Columns are added by name only, so every cell holds preformatted text, not numbers
            ' or dates.
            With DTledgerstatements
                .Columns.Add("transaction_date")
                .Columns.Add("journal_entry_id")
                .Columns.Add("gl_account_id")
                .Columns.Add("description")
                .Columns.Add("debit")
                .Columns.Add("credit")
                .Columns.Add("balance")
            End With

            Dim RPTROW As DataRow
            For Each RECORD In jsonreq.JsonArray
                RPTROW = DTledgerstatements.NewRow

                ' CDate and CDbl throw on values they cannot convert, which ends the preview in
                ' the Catch block.
                RPTROW("transaction_date") = Format(CDate(RECORD("transaction_date")), "dd/MMM/yyyy")
                RPTROW("journal_entry_id") = RECORD("journal_entry_id")
                RPTROW("gl_account_id") = RECORD("gl_account_id")
                RPTROW("description") = RECORD("description")
                ' Amounts get thousands separators and two decimals, so 1234.5 becomes "1,234.50".
                RPTROW("debit") = Format(CDbl(RECORD("debit")), "#,##0.00")
                RPTROW("credit") = Format(CDbl(RECORD("credit")), "#,##0.00")
                RPTROW("balance") = Format(CDbl(RECORD("balance")), "#,##0.00")

                DTledgerstatements.Rows.Add(RPTROW)
            Next

            'LOAD REPORT VIEWER
            With frmmain.usrctrlreportviewer.rptvwr
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rptledgerstatements.rdlc"

                'REPORT PARAMETERS 
                Dim rptparam As List(Of ReportParameter)
                rptparam = New List(Of ReportParameter)

                ' Each name must match a parameter defined in the embedded report.
                rptparam.Add(New ReportParameter("rprtitle", ReportHeader, True))
                rptparam.Add(New ReportParameter("rprperiod", "PERIOD : " & DateValue(txtstartdate.Value) & " - " & DateValue(txtenddate.Value), True))
                rptparam.Add(New ReportParameter("rpraccount", cboaccounts.Text, True))


                'SET REPORT PARAMETERS
                .LocalReport.SetParameters(rptparam)

                'DATA SOURCES 
                .LocalReport.DataSources.Clear()
                ' The name "dtledgerstatements" must match the dataset the report expects.
                .LocalReport.DataSources.Add(New ReportDataSource("dtledgerstatements", DTledgerstatements))

                .SetDisplayMode(DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 100

                Dim CustomPaperSize As New PageSettings
                CustomPaperSize.SetPage(False)
                .SetPageSettings(CustomPaperSize.Settings)

                .LocalReport.Refresh()
                .RefreshReport()
            End With

            ' The report appears on the main form, and this dialog stays open.
            With frmmain.usrctrlreportviewer
                .lblreporttile.Text = "Ledger Statement"
                .BringToFront()
            End With
        Catch ex As Exception
            ' Errors from the request, the row conversions or the report setup are all shown here.
            btnpreview.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds the screen mouse position from the last move event.
    ''' </summary>
    Dim Pos As Point
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblformtitlebar.MouseMove
        'FORM DRAG CODE
        If e.Button = Windows.Forms.MouseButtons.Left Then Me.Location += MousePosition - Pos
        Pos = MousePosition
    End Sub
    ''' <summary>
    ''' Dragging the panel moves the form the same way as dragging the title label, and both share
    ''' Pos.
    ''' </summary>
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        'FORM DRAG CODE
        If e.Button = Windows.Forms.MouseButtons.Left Then Me.Location += MousePosition - Pos
        Pos = MousePosition
    End Sub
End Class
