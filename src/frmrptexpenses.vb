' Builds an expenses report from an office choice and a date range. It fetches matching expense
' records through a JSON request, copies them into a DataTable with a computed balance column, and
' hands that table to the report viewer on the main form. Report parameters are set before the
' data source is cleared, re-added and given the table, and the viewer is refreshed before the
' form closes.
Imports Microsoft.Reporting.WinForms
Public Class frmrptexpenses

    Private Sub frmrptaccountsummary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim obj As New Offices
        obj.PopulateCombobox(cbooffices, "ALL OFFICES")
    End Sub

    Private Sub btnpreview_Click(sender As Object, e As EventArgs) Handles btnpreview.Click
        Try

            'VALIDATION
            If cbooffices.Text = "" Then
                MsgBox("Please select an office", MsgBoxStyle.Critical, "Validation")
                cbooffices.Focus()
                Exit Sub
            End If
            Dim obj As New JSONRequest
            Dim strURL As String = ""
            strURL &= "per_page=" & urlencode(-1)
            ' The office filter is sent only for a specific office, so the "ALL OFFICES" entry
            ' leaves the query unfiltered by office.
            If cbooffices.Text <> "ALL OFFICES" Then
                strURL &= "&office_id=" & urlencode(cbooffices.SelectedValue.ToString)
            End If

            ' Dates are sent as yyyy-MM-dd text, so 5 March 2024 becomes 2024-03-05.
            strURL &= "&start_date=" & urlencode(Format(txtstartdate.Value, "yyyy-MM-dd"))
            strURL &= "&end_date=" & urlencode(Format(txtenddate.Value, "yyyy-MM-dd"))

            obj.ResourcePath = "expenses"

            obj.GetRecords(strURL)
            Dim data_table As New DataTable("dtclients")
            With data_table

                .Columns.Add("expense_id")
                .Columns.Add("vendor_name")
                .Columns.Add("reference_no")
                .Columns.Add("grand_total_amount")
                .Columns.Add("payments")
                .Columns.Add("balance")
                .Columns.Add("transaction_date")
            End With
            ' Each JSON record becomes one row, in the order the request returned them.
            For Each Item In obj.JsonArray
                Dim rowResult As DataRow = data_table.NewRow
                rowResult("expense_id") = Item("expense_id")
                rowResult("vendor_name") = Item("vendor_name")
                rowResult("reference_no") = Item("reference_no")
                rowResult("grand_total_amount") = Item("grand_total_amount")
                rowResult("payments") = Item("payments")
                ' Balance is computed here rather than read from the record: a grand total of 500
                ' with payments of 200 gives 300.
                rowResult("balance") = Item("grand_total_amount") - Item("payments")
                rowResult("transaction_date") = Item("transaction_date")
                data_table.Rows.Add(rowResult)
            Next
            ' The name must match the dataset name the embedded report expects, or the report has
            ' no data to bind.
            Dim rptDatasource = New ReportDataSource("dsexpenses")
            With frmmain.usrctrlreportviewer.rptvwr
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rptexpenses.rdlc"

                Dim parameter As New List(Of ReportParameter)
                parameter.Add(New ReportParameter("rprtitle", ReportHeader, True))
                parameter.Add(New ReportParameter("rproffice", "OFFICE : " & cbooffices.Text, True))
                parameter.Add(New ReportParameter("rprperiod", "PERIOD : " & DateValue(txtstartdate.Value) & " - " & DateValue(txtenddate.Value), True))
                .LocalReport.SetParameters(parameter)
                .LocalReport.DataSources.Clear()
                .LocalReport.DataSources.Add(rptDatasource)

                ' Index 0 is the source added just above, because the list was cleared first.
                .LocalReport.DataSources(0).Value = data_table
                .SetDisplayMode(DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 100 'aslo you can set under zoom control toolbar
                .PrinterSettings.DefaultPageSettings.Landscape = False
                Dim pagesetup As New PageSettings
                pagesetup.SetPage(False)
                .SetPageSettings(pagesetup.Settings)
                .LocalReport.Refresh()
                .RefreshReport()
            End With

            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Expenses Summary"
                .usrctrlreportviewer.BringToFront()

            End With

            ' The form closes only after the viewer has been filled and brought to the front.
            Me.Close()

        Catch ex As Exception
            ' Any failure in the request or the report setup shows its message and leaves this
            ' form open.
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
End Class
