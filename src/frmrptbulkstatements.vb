' Produces a bulk account statement report in the main form's report viewer. On preview it
' requests records for a date range and an optional office through a JSONRequest whose
' ResourcePath is taken from this form's field. It flattens each account's transactions into one
' DataTable row per transaction, with a running balance, and passes the table and title parameters
' to the embedded report. ResourcePath must be set before preview, because it also decides the
' balance sign convention. Mouse handlers on the title label and panel share Pos to drag the form.
Imports Microsoft.Reporting.WinForms

Public Class frmrptbulkstatements
    ''' <summary>
    ''' Screen position of the mouse at the last title-bar move event; each drag step moves the form
    ''' by the distance from this point.
    ''' </summary>
    Private Pos As Point
    Public ResourcePath As String = ""
    Public RequiresAccountId As Boolean = True
    Private Sub frmrptbulkstatements_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ofc = New Offices()
        ' The "ALL OFFICES" entry text must match the literal tested in btnpreview_Click, which
        ' decides whether the office filter is sent.
        ofc.PopulateCombobox(cbooffices, "ALL OFFICES")
    End Sub
    Private Sub btnpreview_Click(sender As Object, e As EventArgs) Handles btnpreview.Click
        Try
            ' The button stays disabled while the report is built, and both the success path and
            ' the Catch block enable it again.
            btnpreview.Enabled = False
            Dim jreq = New JSONRequest
            Dim path = ""
            path += "per_page=" + urlencode(CStr(-1))
            ' Dates are sent as yyyy-MM-dd, independent of the UI culture.
            path += "&start_date=" + urlencode(Format(txtstartdate.Value, "yyyy-MM-dd"))
            path += "&end_date=" + urlencode(Format(txtenddate.Value, "yyyy-MM-dd"))
            If cbooffices.Text <> "ALL OFFICES" Then
                ' SelectedValue is read only for a specific office; any exception here or later is
                ' caught below and shown in a message box.
                path += "&office_id=" + urlencode(cbooffices.SelectedValue.ToString)
            End If
            jreq.ResourcePath = ResourcePath
            jreq.GetRecords(path)

            ' Columns are added without a type, so they hold strings; amounts are stored as
            ' preformatted text for the report.
            Dim dtaccounts = New DataTable("dtaccounts")
            With dtaccounts
                .Columns.Add("account_id")
                .Columns.Add("product_name")
                .Columns.Add("first_name")
                .Columns.Add("middle_name")
                .Columns.Add("last_name")
                .Columns.Add("client_name")
                .Columns.Add("address_line_1")
                .Columns.Add("address_line_2")
                .Columns.Add("state")
                .Columns.Add("city")
                .Columns.Add("zip")
                .Columns.Add("address")
                .Columns.Add("ref_id")
                .Columns.Add("transaction_date")
                .Columns.Add("description")
                .Columns.Add("debit")
                .Columns.Add("credit")
                .Columns.Add("balance")
            End With

            ' Each account's details are copied into every one of its transaction rows, and an
            ' account with no transactions adds no rows.
            For Each obj In jreq.JsonArray
                ' Reset for each account, so every running balance starts at zero.
                Dim balance_bf As Double = 0.0R
                For Each objtrans In obj("transactions")
                    Dim drnew As DataRow
                    drnew = dtaccounts.NewRow
                    drnew("account_id") = obj("account_id")
                    drnew("product_name") = obj("product_name")
                    drnew("first_name") = obj("first_name")
                    drnew("middle_name") = obj("middle_name")
                    drnew("last_name") = obj("last_name")
                    ' Client type 1 joins the personal name parts with spaces; any other type uses
                    ' business_name.
                    If obj("client_type_id") = 1 Then
                        drnew("client_name") = obj("first_name") & " " & obj("middle_name") & " " & obj("last_name")
                    Else
                        drnew("client_name") = obj("business_name")
                    End If
                    drnew("address_line_1") = obj("address_line_1")
                    drnew("address_line_2") = obj("address_line_2")
                    drnew("state") = obj("state")
                    drnew("city") = obj("city")
                    drnew("zip") = obj("zip")
                    Dim address = ""
                    address = obj("address_line_1") & " " & obj("address_line_2")
                    address &= Environment.NewLine & obj("city") & ", " & obj("state") & " " & obj("zip")
                    drnew("address") = address
                    drnew("ref_id") = objtrans("ref_id")
                    drnew("transaction_date") = Format(CDate(objtrans("transaction_date")), "dd/MMM/yyyy")
                    drnew("description") = objtrans("description")
                    drnew("debit") = Format(CDbl(objtrans("debit")), "#,##0.00")
                    drnew("credit") = Format(CDbl(objtrans("credit")), "#,##0.00")

                    ' Loans count a debit as an increase, and other resources count a credit as an
                    ' increase. A "BALANCE B/FWD" row also adds its own balance field. For
                    ' savings: B/FWD balance 100 gives 100, a credit of 50 gives 150, then a debit
                    ' of 30 gives 120. For a loan: B/FWD balance 500, then a credit of 200 gives
                    ' 300.
                    If ResourcePath = "loans_accounts_bulk_statements" Then
                        If objtrans("description") = "BALANCE B/FWD" Then
                            balance_bf += CDbl(objtrans("debit")) - CDbl(objtrans("credit")) + CDbl(objtrans("balance"))
                        Else
                            balance_bf += CDbl(objtrans("debit")) - CDbl(objtrans("credit"))
                        End If
                    Else
                        If objtrans("description") = "BALANCE B/FWD" Then
                            balance_bf += CDbl(objtrans("credit")) - CDbl(objtrans("debit")) + CDbl(objtrans("balance"))
                        Else
                            balance_bf += CDbl(objtrans("credit")) - CDbl(objtrans("debit"))
                        End If
                    End If
                    ' For example, 1234.5 is formatted as "1,234.50".
                    drnew("balance") = Format(balance_bf, "#,##0.00")
                    dtaccounts.Rows.Add(drnew)
                Next

            Next

            ' The name "DataSet1" must match the dataset name inside the embedded report
            ' definition.
            With frmmain.usrctrlreportviewer.rptvwr
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rptbulkstatement.rdlc"
                Dim parameters As New List(Of ReportParameter)
                parameters.Add(New ReportParameter("rprtitle", ReportHeader, True))
                parameters.Add(New ReportParameter("rprperiod", CStr(DateValue(CStr(txtstartdate.Value))) + " - " + CStr(DateValue(CStr(txtenddate.Value))), True))
                ' rprreporttype is only added for these three resource paths; any other
                ' ResourcePath sends no report type.
                If ResourcePath = "savings_accounts_bulk_statements" Then
                    parameters.Add(New ReportParameter("rprreporttype", "ACCOUNT STATEMENT", True))
                ElseIf ResourcePath = "shares_accounts_bulk_statements" Then
                    parameters.Add(New ReportParameter("rprreporttype", "ACCOUNT STATEMENT", True))
                ElseIf ResourcePath = "loans_accounts_bulk_statements" Then
                    parameters.Add(New ReportParameter("rprreporttype", "ACCOUNT STATEMENT", True))
                End If
                .LocalReport.SetParameters(parameters)
                ' Cleared first so that a data source from an earlier report shown in the shared
                ' viewer does not remain.
                .LocalReport.DataSources.Clear()
                .LocalReport.DataSources.Add(New ReportDataSource("DataSet1", dtaccounts))
                .SetDisplayMode(DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 100
                .PrinterSettings.DefaultPageSettings.Landscape = False
                Dim pgsettings = New PageSettings
                pgsettings.SetPage(False)
                .SetPageSettings(pgsettings.Settings)
                ' The refresh happens after the parameters, data source and page settings are all
                ' set, so the viewer renders the new data.
                .LocalReport.Refresh()
                .RefreshReport()
            End With

            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Bulk Statement Report"
                .usrctrlreportviewer.BringToFront()
            End With
            btnpreview.Enabled = True
        Catch ex As Exception
            btnpreview.Enabled = True
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Close()
    End Sub
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        ' Pos is updated on every move, even with no button pressed, so a drag starts from the
        ' current point instead of jumping.
        If e.Button = MouseButtons.Left Then Me.Location += MousePosition - Pos
        Pos = MousePosition
    End Sub
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = MouseButtons.Left Then Me.Location += MousePosition - Pos
        Pos = MousePosition
    End Sub


End Class
