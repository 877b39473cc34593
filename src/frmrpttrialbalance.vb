' Builds a trial balance report for a date range chosen on this form. The preview handler asks the
' "gl_accounts_summaries" resource for the account summaries between the two dates and copies each
' returned item into a DataTable. While copying, it reverses the sign of balances for account
' types other than 1 and 4. It then binds the table and two title parameters to the embedded trial
' balance report in the main form's shared report viewer and brings that viewer to the front. Any
' exception, including a failed request or a non-numeric balance, ends in an error message box.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Public Class frmrpttrialbalance
    Dim Pos As New Point

    Private Sub btnpreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpreview.Click
        Try
            Dim objjsondata As JSONRequest = New JSONRequest
            Dim path As String
            Dim params As String
            path = ""
            ' The path is empty, so the query string starts with per_page. Every value is
            ' URL-encoded, and the dates are sent in yyyy-MM-dd form.
            params = "per_page=" & urlencode(-1)
            params = path & params & "&start_date=" & urlencode(Format(txtstartdate.Value, "yyyy-MM-dd"))
            params = params & "&end_date=" & urlencode(Format(txtenddate.Value, "yyyy-MM-dd"))
            objjsondata.ResourcePath = "gl_accounts_summaries"
            objjsondata.GetRecords(params)
            ' No column is given a type, so each holds its value as a String and the report must
            ' convert debit, credit and balance.
            Dim dt As New DataTable("dttrialbalance")
            With dt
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
            Dim dr As DataRow
            For Each dritem In objjsondata.JsonArray
                dr = dt.NewRow()
                dr("gl_account_id") = dritem("gl_account_id")
                dr("gl_account_name") = dritem("gl_account_name")
                dr("debit") = dritem("debit")
                dr("credit") = dritem("credit")
                ' Types 1 and 4 keep the balance as returned. For example, a type 2 account
                ' returned with 250 is stored as -250.
                If (dritem("gl_account_type_id") = 1 Or dritem("gl_account_type_id") = 4) Then
                    dr("account_balance") = dritem("account_balance")
                Else
                    dr("account_balance") = CDbl(dritem("account_balance")) * -1
                End If


                dr("parent_account_id") = dritem("parent_account_id")
                dr("gl_account_type_id") = dritem("gl_account_type_id")
                dr("gl_account_type_name") = dritem("gl_account_type_name")
                dr("usage_type") = dritem("usage_type")
                dr("sort_order") = dritem("sort_order")
                dt.Rows.Add(dr)
            Next
            Dim DataSource = New Microsoft.Reporting.WinForms.ReportDataSource("dstrialbalance")
            With frmmain.usrctrlreportviewer.rptvwr
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rpttrialbalance.rdlc"
                Dim R1 As New List(Of ReportParameter)
                R1.Add(New ReportParameter("rprtitle", ReportHeader, True))
                ' The period text shows both picker dates through DateValue, so it uses the local
                ' date format rather than the yyyy-MM-dd format sent in the request.
                R1.Add(New ReportParameter("rprperiod", "PERIOD : " & DateValue(txtstartdate.Value) & " - " & DateValue(txtenddate.Value), True))
                .LocalReport.SetParameters(R1)
                .LocalReport.DataSources.Clear()
                .LocalReport.DataSources.Add(DataSource)
                .LocalReport.DataSources(0).Value = dt
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                .ZoomPercent = 100
                .PrinterSettings.DefaultPageSettings.Landscape = False
                Dim objpagesettings As PageSettings = New PageSettings
                objpagesettings.SetPage(False)
                .SetPageSettings(objpagesettings.Settings)
                .LocalReport.Refresh()
                .RefreshReport()
            End With
            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Trial Balance Report"
                .usrctrlreportviewer.BringToFront()
            End With
        Catch ex As Exception
            btnpreview.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Cancel and close do the same thing: they close this form and leave any report already in the
    ''' viewer as it is.
    ''' </summary>
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Close()
    End Sub
End Class
