' Lets the user choose an office, a client classification and an account status, fetches the
' matching client records from the "clients" REST resource, flattens them into a DataTable and
' shows them through the embedded rptclients report in the main form's report viewer. Load fills
' the three comboboxes, and preview checks them, builds the query string, reads the records back
' from the request object's JsonArray, then configures and brings the viewer to the front. The two
' title bar MouseMove handlers share Pos to drag the form.
Imports Microsoft.Reporting.WinForms

Public Class frmrptclients
    ''' <summary>
    ''' Last screen position of the mouse seen by either title bar handler; the gap to the current
    ''' position is how far the form moves.
    ''' </summary>
    Dim Pos As Point

    Private Sub frmrptclients_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'populate company office combobox
            Dim c1 As New Offices
            c1.PopulateCombobox(cbooffices, "ALL OFFICES")

            'populate client classifications combobox
            Dim tp As New ClientsClassificationTypes
            tp.PopulateCombobox(cboclassifications, "ALL TYPES")

            'populate statuses combobox
            Dim st As New StatusTypes
            st.PopulateStatusCombobox(cboaccountstatus, "ALL STATUSES", "CLIENTS")
            ' Starts the status filter on ACTIVE instead of the "ALL STATUSES" entry added above.
            cboaccountstatus.Text = "ACTIVE"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnpreview_Click(sender As Object, e As EventArgs) Handles btnpreview.Click
        Try
            ' The checks stop at the first empty combobox and focus it, so no request is made
            ' until all three have text.
            If cbooffices.Text = "" Then
                MsgBox("Please select an office.", MsgBoxStyle.Critical, "Validation")
                cbooffices.Focus()
                Exit Sub
            End If
            If cboclassifications.Text = "" Then
                MsgBox("Please select a client classification.", MsgBoxStyle.Critical, "Validation")
                cboclassifications.Focus()
                Exit Sub
            End If
            If cboaccountstatus.Text = "" Then
                MsgBox("Please select the correct status.", MsgBoxStyle.Critical, "Validation")
                cboaccountstatus.Focus()
                Exit Sub
            End If

            'get records to show
            Dim client As New JSONRequest
            ' The query is a chain of key=value pairs; per_page goes first so each later filter
            ' can start with "&".
            Dim reqbuilder As String = ""

            'THE REST SERVER DOESN'T HAVE GET ALL RECORDS : GET ALL RECORDS MEANS PER_PAGE = -1
            reqbuilder &= "per_page=" & mdlurlencode.urlencode(-1)

            'search office 
            If cbooffices.Text <> "ALL OFFICES" Then
                ' A filter is added only when something other than the "ALL ..." entry is chosen,
                ' and it sends the SelectedValue id, not the text shown; an office whose value is
                ' 3 appends "&office_id=3".
                reqbuilder &= "&office_id=" & mdlurlencode.urlencode(cbooffices.SelectedValue.ToString)
            End If

            'search classification
            If cboclassifications.Text <> "ALL TYPES" Then
                reqbuilder &= "&classification_type_id=" & mdlurlencode.urlencode(cboclassifications.SelectedValue.ToString)
            End If

            'search status
            If cboaccountstatus.Text <> "ALL STATUSES" Then
                reqbuilder &= "&status_type_id=" & mdlurlencode.urlencode(cboaccountstatus.SelectedValue.ToString)
            End If

            'REST **************NOTE*****************
            'We need to write a full path so that we can filter out unnecessary fields since we have parent tables on clients
            '***********************************
            reqbuilder &= "&fields=client_id, office_name, client_type_id, first_name, middle_name, last_name, business_name, dob, national_id_no, address_line_1, address_line_2, state, city, zip, telephone, email_address, country_name"

            'make request
            client.ResourcePath = "clients"
            ' The loop below reads the returned records from client.JsonArray after this call.
            client.GetRecords(reqbuilder)

            'declare new datatable & columns
            Dim dtclients As New DataTable("dtclients")
            With dtclients
                .Columns.Add("client_id")
                .Columns.Add("client_name")
                .Columns.Add("national_id_no")
                .Columns.Add("address")
                .Columns.Add("telephone")
                .Columns.Add("office_name")
            End With

            'push received records into datatable
            Dim singleClient As Object
            Dim nextrow As DataRow

            For Each singleClient In client.JsonArray
                nextrow = dtclients.NewRow

                'set values for this row
                nextrow.Item("client_id") = singleClient("client_id")

                'check if client is an organization or individual - FOR NAME CONCATENATION
                If singleClient("client_type_id") = 1 Then  'individual
                    nextrow.Item("client_name") = singleClient("first_name") & " " & singleClient("middle_name") & " " & singleClient("last_name")
                Else    'organizations
                    nextrow.Item("client_name") = singleClient("business_name")
                End If

                nextrow.Item("national_id_no") = singleClient("national_id_no")
                nextrow.Item("address") = singleClient("address_line_1") & " " & singleClient("city") & " - " & singleClient("zip")
                nextrow.Item("telephone") = singleClient("telephone")
                nextrow.Item("office_name") = singleClient("office_name")

                'add this row to datatable
                dtclients.Rows.Add(nextrow)
            Next

            'Define report header
            With frmmain.usrctrlreportviewer.rptvwr
                'configure and show report
                .LocalReport.ReportEmbeddedResource = "SelmeLix.rptclients.rdlc"

                'Pass Parameters
                Dim ReportParameters As New List(Of ReportParameter)
                ' Only office and classification text go to the report as parameters; the status
                ' choice filters the data but is not printed in the header.
                ReportParameters.Add(New ReportParameter("rprtitle", mdlglobalvariables.ReportHeader, True))
                ReportParameters.Add(New ReportParameter("rproffice", "OFFICE : " & cbooffices.Text, True))
                ReportParameters.Add(New ReportParameter("rprclassification", "CLASSIFICATION : " & cboclassifications.Text, True))
                ' Parameters are set after the embedded report is chosen, since their names must
                ' match those the report defines.
                .LocalReport.SetParameters(ReportParameters)

                'Pass Datasource
                .LocalReport.DataSources.Clear()
                ' Earlier sources are cleared so a report shown before does not keep its data; the
                ' name "dtclients" must match the report's dataset name.
                .LocalReport.DataSources.Add(New ReportDataSource("dtclients", dtclients))
                .SetDisplayMode(DisplayMode.PrintLayout)
                .ZoomMode = ZoomMode.Percent
                .ZoomPercent = 100
                .PrinterSettings.DefaultPageSettings.Landscape = False
                ' Portrait is set both on the printer defaults and through the page settings
                ' object before refreshing.
                Dim ps As New PageSettings
                ps.SetPage(False) ' False = Portrait 
                .SetPageSettings(ps.Settings)
                ' Refreshing last makes the report render with the new parameters, data and
                ' layout.
                .LocalReport.Refresh()
                .RefreshReport()
            End With
            'show header
            With frmmain
                .usrctrlreportviewer.lblreporttile.Text = "Clients Report"
                ' Puts the viewer above the other controls on the main form so the report is
                ' visible.
                .usrctrlreportviewer.BringToFront()
            End With
        Catch ex As Exception
            ' Re-enables the preview button before showing the error so the user can retry.
            btnpreview.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Close()
    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            ' While the left button is held, the form moves by the mouse change since the last
            ' event; Pos (100,100) and now (105,98) shift it by (5,-2).
            Me.Location += MousePosition - Pos
        End If
        ' Pos is updated on every move, even without a button, so a new drag starts from the
        ' current position.
        Pos = MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Same drag logic as the panel, so the form can also be dragged by the title label.
            Me.Location += MousePosition - Pos
        End If
        Pos = MousePosition
    End Sub

End Class
