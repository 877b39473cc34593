' Builds and shows an income statement for a chosen date range. The preview handler asks the JSON
' client for account summaries between the two dates and splits them into an income table and an
' expense table. It then binds both tables and two parameters to the shared report viewer on the
' main form, brings that viewer forward and closes this dialog. A failure at any step shows its
' message in a box and leaves the dialog open. The title bar handlers move the form by tracking
' the last mouse position in a shared field.
Imports Microsoft.Reporting.WinForms

Public Class frmrptincomestatement
    Private Sub btnpreview_Click(sender As Object, e As EventArgs) Handles btnpreview.Click
        Try
            Dim apiclient As New JSONRequest
            Dim requestparameter = ""

            ' The page size is the first parameter, so it needs no leading ampersand, while every
            ' later parameter starts with one.
            requestparameter += "per_page=" + mdlurlencode.urlencode(-1)

            ' The fixed yyyy-MM-dd pattern keeps the query text independent of the user's regional
            ' date format.
            requestparameter += "&start_date=" + mdlurlencode.urlencode(Format(txtstartdate.Value, "yyyy-MM-dd"))
            requestparameter += "&end_date=" + mdlurlencode.urlencode(Format(txtenddate.Value, "yyyy-MM-dd"))

            With apiclient
                .ResourcePath = "gl_accounts_summaries"
                ' GetRecords has to finish before JsonArray is read below, and ResourcePath has to
                ' be set before the call.
                .GetRecords(requestparameter)
            End With

            ' Columns added without a type hold strings, so amounts reach the report as text.
            Dim dtincome As New DataTable("dtincome")
            With dtincome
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

            Dim dtexpense As New DataTable("dtexpense")
            With dtexpense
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

            ' Only rows whose type name is exactly "INCOME" land here. The comparison is binary
            ' and case-sensitive under default settings, and rows of any other type go into
            ' neither table.
            For Each jsonarr In apiclient.JsonArray
                If jsonarr("gl_account_type_name") = "INCOME" Then
                    Dim rowincome = dtincome.NewRow
                    rowincome("gl_account_id") = jsonarr("gl_account_id")
                    rowincome("gl_account_name") = jsonarr("gl_account_name")
                    rowincome("debit") = jsonarr("debit")
                    rowincome("credit") = jsonarr("credit")
                    ' Income is credit minus debit, so credit 500 and debit 120 give 380. The
                    ' expense loop reverses this, so a normal expense also comes out positive.
                    rowincome("account_balance") = jsonarr("credit") - jsonarr("debit")
                    rowincome("parent_account_id") = jsonarr("parent_account_id")
                    rowincome("gl_account_type_id") = jsonarr("gl_account_type_id")
                    rowincome("gl_account_type_name") = jsonarr("gl_account_type_name")
                    rowincome("usage_type") = jsonarr("usage_type")
                    rowincome("sort_order") = jsonarr("sort_order")
                    dtincome.Rows.Add(rowincome)
                End If
            Next

            For Each jsonarr In apiclient.JsonArray
                If jsonarr("gl_account_type_name") = "EXPENSE" Then
                    Dim rowexpense = dtexpense.NewRow
                    rowexpense("gl_account_id") = jsonarr("gl_account_id")
                    rowexpense("gl_account_name") = jsonarr("gl_account_name")
                    rowexpense("debit") = jsonarr("debit")
                    rowexpense("credit") = jsonarr("credit")
                    ' Debit minus credit, so debit 300 and credit 50 give 250.
                    rowexpense("account_balance") = jsonarr("debit") - jsonarr("credit")
                    rowexpense("parent_account_id") = jsonarr("parent_account_id")
                    rowexpense("gl_account_type_id") = jsonarr("gl_account_type_id")
                    rowexpense("gl_account_type_name") = jsonarr("gl_account_type_name")
                    rowexpense("usage_type") = jsonarr("usage_type")
                    rowexpense("sort_order") = jsonarr("sort_order")
                    dtexpense.Rows.Add(rowexpense)
                End If
            Next
            ' This viewer is shared by other reports, so each setting below is applied again on
            ' every preview.
            With frmmain.usrctrlreportviewer.rptvwr
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rptincomestatement.rdlc"

                Dim rptparam = New List(Of ReportParameter)

                ' The report has to be chosen first, because the parameter names must match those
                ' declared in that report.
                rptparam.Add(New ReportParameter("rprtitle", mdlglobalvariables.ReportHeader, True))
                ' DateValue drops the time part, and the period text uses the local short date
                ' format.
                rptparam.Add(New ReportParameter("rprperiod", "PERIOD : " & DateValue(txtstartdate.Value) & " - " & DateValue(txtenddate.Value), True))

                .LocalReport.SetParameters(rptparam)

                ' Clearing removes data sources left by an earlier report. DataSet1 and DataSet2
                ' must match the dataset names in the report.
                .LocalReport.DataSources.Clear()
                .LocalReport.DataSources.Add(New ReportDataSource("DataSet1", dtincome))
                .LocalReport.DataSources.Add(New ReportDataSource("DataSet2", dtexpense))
                .SetDisplayMode(DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 100
                .PrinterSettings.DefaultPageSettings.Landscape = False
                Dim pagesettings = New PageSettings
                pagesettings.SetPage(False)
                .SetPageSettings(pagesettings.Settings)
                .LocalReport.Refresh()
                .RefreshReport()
            End With

            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Income Statement Report"
                .usrctrlreportviewer.BringToFront()
            End With

            ' The dialog closes only after the viewer has been filled and brought forward.
            Me.Close()
        Catch ex As Exception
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

    Dim Pos As Point
    ''' <summary>
    ''' Pos is refreshed on every move, even with no button held, so each drag step moves the form
    ''' by exactly the cursor's travel since the previous event.
    ''' </summary>
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub
End Class
