' Builds a balance sheet report as of a chosen end date. The preview handler requests general
' ledger account summaries through JSONRequest and totals income and expense. It copies asset,
' liability and equity rows into three tables, then adds a derived accumulated-profit row to
' equity. The tables are bound to an embedded RDLC report in the report viewer hosted on frmmain,
' which is then brought to front. Two title-bar MouseMove handlers drag the form, sharing the last
' mouse position kept in Pos.
Imports Microsoft.Reporting.WinForms
Public Class frmrptbalancesheet

#Region "Moving Form"
    ''' <summary>
    ''' Last screen mouse position seen by either title-bar MouseMove handler; each drag step moves
    ''' the form by the distance from this point.
    ''' </summary>
    Dim Pos As Point
#End Region


#Region "Button Preview"

    ''' <summary>
    ''' Runs the whole report build in one pass: fetch, classify and total rows, add the profit row,
    ''' then configure and refresh the viewer.
    ''' </summary>
    Private Sub btnpreview_Click(sender As Object, e As EventArgs) Handles btnpreview.Click
        Try
            Dim apicall As New JSONRequest
            Dim apipath As String = ""

            ' The end date is formatted as yyyy-MM-dd, so the query text does not depend on the
            ' user's regional date settings.
            apipath += "per_page=" & urlencode(-1)
            apipath += "&end_date=" & urlencode(Format(txtenddate.Value, "yyyy-MM-dd"))
            apicall.ResourcePath = "gl_accounts_summaries"
            apicall.GetRecords(apipath)

            ' Columns added without a type are String columns, so balances computed below are
            ' stored as text; the three tables share this exact schema.
            Dim dtdebit As New DataTable("dtasset")
            With dtdebit
                .Columns.Add("gl_account_id")
                .Columns.Add("gl_account_name")
                .Columns.Add("debit")
                .Columns.Add("credit")
                .Columns.Add("account_balance")
                .Columns.Add("parent_account_id")
                .Columns.Add("gl_account_type_id")
                .Columns.Add("gl_account_type_name")
                .Columns.Add("usage_type")
                .Columns.Add("sort_order")
            End With

            Dim dtcredit As New DataTable("dtliability")
            With dtcredit
                .Columns.Add("gl_account_id")
                .Columns.Add("gl_account_name")
                .Columns.Add("debit")
                .Columns.Add("credit")
                .Columns.Add("account_balance")
                .Columns.Add("parent_account_id")
                .Columns.Add("gl_account_type_id")
                .Columns.Add("gl_account_type_name")
                .Columns.Add("usage_type")
                .Columns.Add("sort_order")
            End With

            Dim dtQuestion As New DataTable("dtequity")
            With dtQuestion
                .Columns.Add("gl_account_id")
                .Columns.Add("gl_account_name")
                .Columns.Add("debit")
                .Columns.Add("credit")
                .Columns.Add("account_balance")
                .Columns.Add("parent_account_id")
                .Columns.Add("gl_account_type_id")
                .Columns.Add("gl_account_type_name")
                .Columns.Add("usage_type")
                .Columns.Add("sort_order")
            End With

            ' Both start at zero. INCOME adds credit minus debit and EXPENSE adds debit minus
            ' credit, e.g. income credit 500, debit 50 adds 450; expense debit 300, credit 20 adds
            ' 280.
            Dim income_balance As Double
            Dim expense_balance As Double

            ' Row values are converted at run time for the comparisons and arithmetic; a missing
            ' or non-numeric field throws and is reported by the Catch block.
            For Each row In apicall.JsonArray
                If row("gl_account_type_name") = "INCOME" Then
                    income_balance = income_balance + row("credit") - row("debit")
                End If
                If row("gl_account_type_name") = "EXPENSE" Then
                    expense_balance = expense_balance + row("debit") - row("credit")
                End If
            Next

            ' The array is scanned once per account type. Type names must match exactly, so any
            ' other type is left out of the report.
            For Each row In apicall.JsonArray
                If row("gl_account_type_name") = "ASSET" Then
                    Dim dr As DataRow = dtdebit.NewRow()
                    dr("gl_account_id") = row("gl_account_id")
                    dr("gl_account_name") = row("gl_account_name")
                    dr("debit") = row("debit")
                    dr("credit") = row("credit")
                    ' Assets use debit minus credit, while liabilities and equity below use credit
                    ' minus debit, so normal balances come out positive.
                    dr("account_balance") = row("debit") - row("credit")
                    dr("parent_account_id") = row("parent_account_id")
                    dr("gl_account_type_id") = row("gl_account_type_id")
                    dr("gl_account_type_name") = row("gl_account_type_name")
                    dr("usage_type") = row("usage_type")
                    dr("sort_order") = row("sort_order")
                    dtdebit.Rows.Add(dr)
                End If
            Next

            For Each row In apicall.JsonArray
                If row("gl_account_type_name") = "LIABILITY" Then
                    Dim dr As DataRow = dtcredit.NewRow()
                    dr("gl_account_id") = row("gl_account_id")
                    dr("gl_account_name") = row("gl_account_name")
                    dr("debit") = row("debit")
                    dr("credit") = row("credit")
                    dr("account_balance") = row("credit") - row("debit")
                    dr("parent_account_id") = row("parent_account_id")
                    dr("gl_account_type_id") = row("gl_account_type_id")
                    dr("gl_account_type_name") = row("gl_account_type_name")
                    dr("usage_type") = row("usage_type")
                    dr("sort_order") = row("sort_order")
                    dtcredit.Rows.Add(dr)

                End If
            Next

            For Each row In apicall.JsonArray
                If row("gl_account_type_name") = "EQUITY" Then
                    Dim dr As DataRow = dtQuestion.NewRow()
                    dr("gl_account_id") = row("gl_account_id")
                    dr("gl_account_name") = row("gl_account_name")
                    dr("debit") = row("debit")
                    dr("credit") = row("credit")
                    dr("account_balance") = row("credit") - row("debit")
                    dr("parent_account_id") = row("parent_account_id")
                    dr("gl_account_type_id") = row("gl_account_type_id")
                    dr("gl_account_type_name") = row("gl_account_type_name")
                    dr("usage_type") = row("usage_type")
                    dr("sort_order") = row("sort_order")
                    dtQuestion.Rows.Add(dr)

                End If
            Next

            ' Accumulated profit is net income minus net expense. With the totals above it is 450
            ' - 280 = 170, with debit 280 and credit 450. Its id, parent, type and sort values are
            ' fixed here rather than taken from the API.
            Dim drprofit As DataRow = dtQuestion.NewRow()
            drprofit("gl_account_id") = 0
            drprofit("gl_account_name") = "ACCUMULATED PROFIT"
            drprofit("debit") = expense_balance
            drprofit("credit") = income_balance
            drprofit("account_balance") = income_balance - expense_balance
            drprofit("parent_account_id") = 0
            drprofit("gl_account_type_id") = 3
            drprofit("gl_account_type_name") = "EQUITY"
            drprofit("usage_type") = "DETAIL"
            drprofit("sort_order") = 999999
            dtQuestion.Rows.Add(drprofit)

            ' The viewer belongs to frmmain and is reused, so its parameters, data sources and
            ' page setup are all reset here.
            With frmmain.usrctrlreportviewer.rptvwr
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rptbalancesheet.rdlc"
                Dim reportParameters = New List(Of ReportParameter)()
                reportParameters.Add(New ReportParameter("rprtitle", ReportHeader, True))
                ' DateValue keeps only the date part of the picker value, and concatenation
                ' formats it with the current culture.
                reportParameters.Add(New ReportParameter("rprperiod",
                                                         "PERIOD ENDING : " & DateValue(txtenddate.Value), True))

                .LocalReport.SetParameters(reportParameters)
                ' Clearing first stops tables left by a previously shown report from staying
                ' bound. DataSet1, DataSet2 and DataSet3 receive the asset, liability and equity
                ' tables, in that order.
                .LocalReport.DataSources.Clear()
                .LocalReport.DataSources.Add(New ReportDataSource("DataSet1", dtdebit))
                .LocalReport.DataSources.Add(New ReportDataSource("DataSet2", dtcredit))
                .LocalReport.DataSources.Add(New ReportDataSource("DataSet3", dtQuestion))

                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 100

                .PrinterSettings.DefaultPageSettings.Landscape = False
                Dim ps As New PageSettings

                ps.SetPage(False)
                .SetPageSettings(ps.Settings)
                ' The report is refreshed after the parameters, data and page settings are set, so
                ' the render uses all of them.
                .LocalReport.Refresh()
                .RefreshReport()

            End With

            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Balance Sheet Report"
                .usrctrlreportviewer.BringToFront()
            End With
        Catch ex As Exception
            ' Any failure in the request, row conversion or report setup ends here and is shown to
            ' the user in a message box.
            btnpreview.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Cancel and the close button both just close the form without building a report.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pos is updated on every move, even with no button held, so a drag starts from the latest
    ''' hover point instead of jumping. For example, if Pos is (100,100) and the mouse is at
    ''' (110,95), the form moves by (+10,-5).
    ''' </summary>
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += MousePosition - Pos
        End If
        Pos = MousePosition
    End Sub

    ''' <summary>
    ''' Same drag logic as the label handler. Because both share Pos, a drag that crosses from the
    ''' label to the panel continues smoothly.
    ''' </summary>
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += MousePosition - Pos
        End If
        Pos = MousePosition
    End Sub
End Class
