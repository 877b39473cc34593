' Builds a bulk account statement report from a date range. Preview requests statement records
' from the API resource named by ResourcePath and turns each account's transactions into one table
' row per transaction, with a running balance. That table is sent to the shared report viewer on
' the main form. The caller sets ResourcePath and RequiresAccountId before preview; ResourcePath
' picks both the endpoint and the sign of the balance arithmetic. Both title-bar handlers drag the
' window using the last mouse position kept in Pos.
Imports Microsoft.Reporting.WinForms

Public Class frmrptaccountstatement
    ''' <summary>
    ''' Last screen mouse position seen by either title-bar handler; a drag moves the form by the
    ''' change since this reading.
    ''' </summary>
    Dim Pos As Point
    ''' <summary>
    ''' Compared against exact literal paths below, so a value outside them still loads data but
    ''' uses the non-loan balance rule and gets no report type.
    ''' </summary>
    Public ResourcePath As String = ""
    ''' <summary>
    ''' When False, the request carries no account_id filter.
    ''' </summary>
    Public RequiresAccountId As Boolean = True
    Private Sub btnpreview_Click(sender As Object, e As EventArgs) Handles btnpreview.Click
        Try
            ' Disabled while the request runs and re-enabled on both the success and error paths.
            btnpreview.Enabled = False
            Dim API As New JSONRequest
            Dim RequestHeader As String = ""
            RequestHeader &= "per_page=" & urlencode(-1)
            If RequiresAccountId = True Then
                RequestHeader &= "&account_id=" & urlencode(txtaccountid.Text)
            End If
            ' Dates go out as year-month-day text whatever the picker shows.
            RequestHeader &= "&start_date=" & urlencode(Format(txtstartdate.Value, "yyyy-MM-dd"))
            RequestHeader &= "&end_date=" & urlencode(Format(txtenddate.Value, "yyyy-MM-dd"))

            API.ResourcePath = ResourcePath
            ' GetRecords fills API.JsonArray, read below; each element is one account whose
            ' transactions array gives the rows.
            API.GetRecords(RequestHeader)

            ' Columns are untyped, so amounts are stored as already formatted text.
            Dim dtaccounts As New DataTable("dtaccounts")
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

            For Each record In API.JsonArray
                ' Reset per account, so each statement's running balance starts from zero.
                Dim rowbalance As Double = 0.0
                For Each rec In record("transactions")
                    Dim row As DataRow = dtaccounts.NewRow
                    row("account_id") = record("account_id")
                    row("product_name") = record("product_name")
                    row("first_name") = record("first_name")
                    row("middle_name") = record("middle_name")
                    row("last_name") = record("last_name")
                    ' Client type 1 joins the personal name parts with spaces; any other type
                    ' shows business_name.
                    If record("client_type_id") = 1 Then
                        row("client_name") = record("first_name") & " " & record("middle_name") & " " & record("last_name")
                    Else
                        row("client_name") = record("business_name")
                    End If
                    row("address_line_1") = record("address_line_1")
                    row("address_line_2") = record("address_line_2")
                    row("state") = record("state")
                    row("city") = record("city")
                    row("zip") = record("zip")
                    Dim addrses As String = ""
                    addrses = record("address_line_1") & " " & record("address_line_2")
                    addrses &= vbCrLf & record("city") & ", " & record("state") & " " & record("zip")
                    row("address") = addrses
                    row("ref_id") = rec("ref_id")
                    ' CDate or CDbl failing on a value throws into the Catch, so the whole preview
                    ' is abandoned.
                    row("transaction_date") = Format(CDate(rec("transaction_date")), "dd/MMM/yyyy")
                    row("description") = rec("description")
                    row("debit") = Format(CDbl(rec("debit")), "#,##0.00")
                    row("credit") = Format(CDbl(rec("credit")), "#,##0.00")
                    ' Loans count debits as raising the balance, other resources count credits.
                    ' The brought-forward row also adds its own balance field. Example: a savings
                    ' B/FWD row with balance 500 and no movement gives 500; then credit 200, debit
                    ' 50 gives 650.
                    If ResourcePath = "loans_accounts_bulk_statements" Then
                        If rec("description") = "BALANCE B/FWD" Then
                            rowbalance += CDbl(rec("debit")) - CDbl(rec("credit")) + CDbl(rec("balance"))
                        Else
                            rowbalance += CDbl(rec("debit")) - CDbl(rec("credit"))
                        End If
                    Else
                        If rec("description") = "BALANCE B/FWD" Then
                            rowbalance += CDbl(rec("credit")) - CDbl(rec("debit")) + CDbl(rec("balance"))
                        Else
                            rowbalance += CDbl(rec("credit")) - CDbl(rec("debit"))
                        End If
                    End If
                    ' Cumulative through this transaction, in the order the API returns
                    ' transactions.
                    row("balance") = Format(CDbl(rowbalance), "#,##0.00")
                    dtaccounts.Rows.Add(row)
                Next

            Next

            With frmmain.usrctrlreportviewer.rptvwr
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rptbulkstatement.rdlc"

                Dim rptpara As New List(Of ReportParameter)
                rptpara.Add(New ReportParameter("rprtitle", ReportHeader, True))
                ' Converted through strings so the period shows dates only, in the current
                ' culture's format.
                rptpara.Add(New ReportParameter("rprperiod", DateValue(CStr(txtstartdate.Value)) & " - " & DateValue(CStr(txtenddate.Value)), True))
                ' An unmatched ResourcePath adds no rprreporttype parameter.
                If ResourcePath = "savings_accounts_bulk_statements" Then
                    rptpara.Add(New ReportParameter("rprreporttype", "ACCOUNT STATEMENT", True))
                ElseIf ResourcePath = "shares_accounts_bulk_statements" Then
                    rptpara.Add(New ReportParameter("rprreporttype", "ACCOUNT STATEMENT", True))
                ElseIf ResourcePath = "loans_accounts_bulk_statements" Then
                    rptpara.Add(New ReportParameter("rprreporttype", "ACCOUNT STATEMENT", True))
                End If

                .LocalReport.SetParameters(rptpara)
                ' Cleared first so a previous preview's data is not shown with this one; the name
                ' must match the dataset in the report definition.
                .LocalReport.DataSources.Clear()
                .LocalReport.DataSources.Add(New ReportDataSource("DataSet1", dtaccounts))
                .SetDisplayMode(DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 100
                .PrinterSettings.DefaultPageSettings.Landscape = False
                Dim rptMargins As New PageSettings
                rptMargins.SetPage(False)
                .SetPageSettings(rptMargins.Settings)
                .LocalReport.Refresh()
                .RefreshReport()
            End With
            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Bulk Statement Report"
                ' Puts the viewer in front of the main form's other controls so the result is
                ' visible.
                .usrctrlreportviewer.BringToFront()
            End With
            btnpreview.Enabled = True
        Catch ex As Exception
            btnpreview.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        ' Closes without building a report.
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Moves by the distance since the last event; Pos updates even without a button held,
            ' so a drag starts without a jump.
            Me.Location += CType(Control.MousePosition - Pos, System.Drawing.Point)
        End If
        Pos = Control.MousePosition
    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += CType(Control.MousePosition - Pos, System.Drawing.Point)
        End If
        Pos = Control.MousePosition
    End Sub
End Class
