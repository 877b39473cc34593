' Builds an account summary report for savings, loans or shares accounts, chosen by the Resource
' field. On load it fills the office, product and status combo boxes, with the product list and
' status category chosen from Resource. On preview it validates the selections and builds a query
' string for a JSON request against the Resource path. It then copies the returned records into a
' DataTable and binds that table, with header parameters, to an embedded local report in the main
' form's report viewer.
Imports Microsoft.Reporting.WinForms

Public Class frmrptaccountsummary
    ''' <summary>
    ''' Read by both the Load and preview handlers to pick the product class, status category, API
    ''' resource path and report title, so it must be assigned before the form is shown.
    ''' </summary>
    Public Resource As String = ""
    Private Sub frmrptaccountsummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim offices_object As New Offices
            offices_object.PopulateCombobox(cbooffices, "ALL OFFICES")

            ' Declared As Object so that the PopulateCombobox call below is resolved late-bound on
            ' whichever products class the Resource checks assign.
            Dim product_object = New Object
            Dim status_types_object = New Object
            status_types_object = New StatusTypes()
            ' Passed to the status combo so it lists only statuses of one category, for example
            ' "LOANS" when Resource is "loans_accounts".
            Dim status As String = ""


            If Resource = "savings_accounts" Then
                product_object = New SavingsProducts()
                status = "SAVINGS"
            End If

            If (Resource = "loans_accounts") Then
                product_object = New LoansProducts()
                status = "LOANS"
            End If

            If Resource = "shares_accounts" Then
                product_object = New SharesProducts()
                status = "SHARES"
            End If

            'populate product combo
            product_object.PopulateCombobox(cboproducts, "ALL PRODUCTS")

            'populate statuses combo
            status_types_object.PopulateStatusCombobox(cboaccountstatus, "ALL STATUSES", status)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order office, product, dates; only the first failing check is reported and
    ''' focused, and no request is sent until all pass.
    ''' </summary>
    Private Sub btnpreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnpreview.Click

        Try
            'validate form
            If cbooffices.Text = "" Then
                MsgBox("Please select an office", MsgBoxStyle.Critical, "Validation")
                cbooffices.Focus()
            ElseIf cboproducts.Text = "" Then
                MsgBox("Please select a product", MsgBoxStyle.Critical, "Validation")
                cboproducts.Focus()
            ElseIf DateValue(txtstartdate.Value) > DateValue(txtenddate.Value) Then
                MsgBox("Please select the correct dates.", MsgBoxStyle.Critical, "Validation")
                txtstartdate.Focus()
            Else
                ' per_page is always written first, so each later parameter can be appended with a
                ' leading "&".
                Dim jsonrequest = New JSONRequest()

                'apply parameters
                Dim parameters = ""

                'default params for paginating records
                parameters += "per_page=" + urlencode(CStr(-1))

                'add office 
                If cbooffices.Text <> "ALL OFFICES" Then
                    ' Choosing the "ALL OFFICES" entry omits office_id entirely, so the server is
                    ' not filtered by office; products and statuses below follow the same rule.
                    parameters += "&office_id=" + urlencode(cbooffices.SelectedValue.ToString())
                End If

                'add product 
                If cboproducts.Text <> "ALL PRODUCTS" Then
                    parameters += "&product_id=" + urlencode(cboproducts.SelectedValue.ToString())
                End If


                'add account status 
                If cboaccountstatus.Text <> "ALL STATUSES" Then
                    parameters += "&status_type_id=" + urlencode(cboaccountstatus.SelectedValue.ToString())
                End If

                'add startdate 
                parameters += "&start_date=" + urlencode(Format(txtstartdate.Value, "yyyy-MM-dd"))

                'add end date 
                parameters += "&end_date=" + urlencode(Format(txtenddate.Value, "yyyy-MM-dd"))

                'configure fields
                parameters += "&fields=" + urlencode("client_id, client_type_id, first_name, middle_name, last_name, business_name, account_id, office_name, product_name, client_name, opening_balance, debits, credits, account_balance")


                ' ResourcePath must be set before GetRecords, whose results are then read back
                ' from JsonArray.
                jsonrequest.ResourcePath = Resource
                jsonrequest.GetRecords(parameters)

                'Declare data table object
                Dim dt = New DataTable("dtclients")

                ' Only these eight fields become columns; client_type_id and the name parts
                ' requested above are used only to build client_name.
                With dt
                    'declare columns
                    .Columns.Add("account_id")
                    .Columns.Add("office_name")
                    .Columns.Add("product_name")
                    .Columns.Add("client_name")
                    .Columns.Add("opening_balance")
                    .Columns.Add("debits")
                    .Columns.Add("credits")
                    .Columns.Add("account_balance")
                End With

                'populate data row with json rows
                For Each record In jsonrequest.JsonArray

                    Dim dr As DataRow
                    dr = dt.NewRow

                    dr("account_id") = record("account_id")

                    ' Type 1 joins first, middle and last names with single spaces, so an empty
                    ' middle name leaves two spaces, e.g. "Ann  Lee"; any other type uses
                    ' business_name.
                    If record("client_type_id") = 1 Then
                        dr("client_name") = record("first_name") & " " & record("middle_name") & " " & record("last_name")
                    Else
                        dr("client_name") = record("business_name")
                    End If

                    dr("office_name") = record("office_name")
                    dr("product_name") = record("product_name")
                    dr("opening_balance") = record("opening_balance")
                    dr("debits") = record("debits")
                    dr("credits") = record("credits")
                    ' The balance is recomputed here instead of copying the returned
                    ' account_balance: opening 1000, credits 250 and debits 400 give 850.
                    dr("account_balance") = CDbl(record("opening_balance")) + CDbl(record("credits")) - CDbl(record("debits"))

                    dt.Rows.Add(dr)
                Next


                ' The local report matches data to its dataset by this name.
                Dim rptdatasource = New ReportDataSource("dsaccountssummary")


                With frmmain.usrctrlreportviewer.rptvwr

                    'set report path
                    .LocalReport.ReportEmbeddedResource = "SelmeLix.rptaccountssummary.rdlc"

                    'initialise parameters
                    Dim parameters_array As New List(Of ReportParameter)

                    'add report header params to reports
                    parameters_array.Add(New ReportParameter("rprtitle", ReportHeader, True))
                    parameters_array.Add(New ReportParameter("rproffice", "OFFICE : " & cbooffices.Text, True))
                    ' The period is shown in the system's short date format, unlike the yyyy-MM-dd
                    ' form sent in the query.
                    parameters_array.Add(New ReportParameter("rprperiod", "PERIOD : " & DateValue(CStr(txtstartdate.Value)) & " - " & DateValue(CStr(txtenddate.Value)), True))
                    parameters_array.Add(New ReportParameter("rprproduct", "PRODUCT : " & cboproducts.Text, True))

                    ' Exactly one of these three checks matches a recognised Resource value, so
                    ' the report gets a single title parameter.
                    If (Resource = "savings_accounts") Then
                        parameters_array.Add(New ReportParameter("rprreporttitle", "SAVINGS ACCOUNTS SUMMARY", True))
                    End If

                    If (Resource = "loans_accounts") Then
                        parameters_array.Add(New ReportParameter("rprreporttitle", "LOAN ACCOUNTS SUMMARY", True))
                    End If

                    If (Resource = "shares_accounts") Then
                        parameters_array.Add(New ReportParameter("rprreporttitle", "SHARES ACCOUNTS SUMMARY", True))
                    End If

                    ' Clearing first leaves the newly added source as the only entry, which is why
                    ' Item(0) below is the one given the table.
                    .LocalReport.SetParameters(parameters_array)

                    'clear data sources before adding a new one
                    .LocalReport.DataSources.Clear()

                    .LocalReport.DataSources.Add(rptdatasource)

                    With .LocalReport.DataSources.Item(0)
                        .Value = dt
                    End With

                    ' Print layout at 100 percent in portrait shows the report as it would print.
                    .SetDisplayMode(DisplayMode.PrintLayout)

                    .ZoomMode = ZoomMode.Percent
                    .ZoomPercent = 100
                    .PrinterSettings.DefaultPageSettings.Landscape = False

                    Dim pagesetting As New PageSettings
                    pagesetting.SetPage(False)

                    .SetPageSettings(pagesetting.Settings)

                    .LocalReport.Refresh()
                    .RefreshReport()
                    .LocalReport.Refresh()
                    .RefreshReport()

                End With

                'display report header
                With frmmain
                    ' The label and BringToFront put the filled viewer in front on the main form
                    ' once the report has been refreshed.
                    .usrctrlreportviewer.lblreporttile.Text = "Account Summary"
                    .usrctrlreportviewer.BringToFront()
                End With


            End If

        Catch ex As Exception
            ' Any failure in the request, row building or report binding ends up here and is shown
            ' as a message.
            btnpreview.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Cancel and close both just close the form without building a report.
    ''' </summary>
    Private Sub btncancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
