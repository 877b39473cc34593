' Collects a savings-account standing instruction, checks its fields in a fixed order, and sends
' them as JSON through JSONRequest to the "savings_accounts_standing_instructions" resource. The
' button caption decides whether the record is created or updated. The three date pickers start
' with a blank custom format, and their change handlers swap in a visible format; the save check
' treats that visible format as proof that a date was picked. The frequency combo decides whether
' day-of-month or day-of-week is editable. After a create or update, the main form's savings
' account control is asked to reload its standing instructions.
Imports System.Web.Script.Serialization

Public Class frmcreatestandinginstructions

#Region "DECLARATIONS"
    ''' <summary>
    ''' AccountId goes into account_id of every payload, while ResourceId is used only by the update
    ''' call to name the record to change, so the caller must set both before the user saves.
    ''' </summary>
    Public AccountId As Integer
    Public ResourceId As Integer
#End Region

#Region "PANEL TITLE BAR MOVEMENT"
    ''' <summary>
    ''' Last screen mouse position seen over the title bar; each drag step moves the form by the
    ''' difference from this point.
    ''' </summary>
    Private Pos As Point
#End Region

#Region "EVENTS"
    Private Sub frmcreatestandinginstructions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'format datetimepicker
            txtdate.Value = Now
            ' The blank format is set after Value, so if assigning Now raises ValueChanged, the
            ' visible format that handler sets is overwritten and the picker still reads as not
            ' chosen.
            txtdate.CustomFormat = " "
            txtdate.Format = DateTimePickerFormat.Custom

            txtstartdate.Value = Now
            txtstartdate.CustomFormat = " "
            txtstartdate.Format = DateTimePickerFormat.Custom

            txtenddate.Value = Now
            txtenddate.CustomFormat = " "
            txtenddate.Format = DateTimePickerFormat.Custom

            LoadWeekdays()
            ' The active flag is forced on and locked at load, so unless the caller changes it
            ' afterwards, the payload carries is_active "Y".
            chkisactive.Checked = True : chkisactive.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Binds the dictionary through a BindingSource, so each item is a key/value pair: the name is
    ''' shown and the number is the value, with Sunday as 0 and the placeholder as -1.
    ''' </summary>
    Private Sub LoadWeekdays()
        Try
            Dim datasource As New Dictionary(Of String, Integer)
            With datasource
                .Add("SELECT DAY OF THE WEEK", -1)
                .Add("SUNDAY", 0)
                .Add("MONDAY", 1)
                .Add("TUESDAY", 2)
                .Add("WEDNESDAY", 3)
                .Add("THURSDAY", 4)
                .Add("FRIDAY", 5)
                .Add("SATURDAY", 6)
            End With
            With cbodayoftheweek
                .DisplayMember = "Key"
                .ValueMember = "Value"
                .DataSource = New BindingSource(datasource, Nothing)
                ' Setting Text to the placeholder selects that entry, so an untouched combo yields
                ' SelectedValue -1.
                .Text = "SELECT DAY OF THE WEEK"
            End With
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        ' The first real change, or closing the calendar, replaces the blank format, which is how
        ' the save check knows a date was chosen.
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    ''' <summary>
    ''' JavaScriptSerializer uses these property names as the JSON keys exactly as written; dates
    ''' travel as "yyyy-MM-dd" strings and is_active as "Y" or "N".
    ''' </summary>
    Private Class NotesData
        Public Property created_on As String
        Public Property account_id As Integer
        Public Property credit_account_id As Integer
        Public Property credit_account_type As String
        Public Property start_date As String
        Public Property end_date As String
        Public Property amount_or_shares As Double
        Public Property frequency As String
        Public Property day_of_the_month As Integer
        Public Property day_of_the_week As Integer
        Public Property is_active As String
    End Class

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            ' Checks stop at the first failure, which shows a message and focuses that field;
            ' nothing is sent until every check passes.
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", MsgBoxStyle.Critical, "Validation")
                txtdate.Focus()
            ElseIf txtcreditaccountid.Text = "" OrElse IsNumeric(txtcreditaccountid.Text) = False OrElse CDbl(txtcreditaccountid.Text) <> Math.Floor(CDbl(txtcreditaccountid.Text)) Then
                MsgBox("Please enter the correct credit account id.", MsgBoxStyle.Critical, "Validation")
                txtcreditaccountid.Focus()
            ElseIf cbocreditaccounttype.Text = "" Or cbocreditaccounttype.Text = "SELECT ACCOUNT TYPE" Then
                MsgBox("Please select the correct credit account type.", MsgBoxStyle.Critical, "Validation")
                cbocreditaccounttype.Focus()
            ElseIf txtstartdate.CustomFormat = " " Then
                MsgBox("Please select the start date.", MsgBoxStyle.Critical, "Validation")
                txtstartdate.Focus()
            ElseIf txtenddate.CustomFormat = " " Then
                MsgBox("Please select the end date.", MsgBoxStyle.Critical, "Validation")
                txtenddate.Focus()
            ElseIf txtamountorshares.Text = "" Or IsNumeric(txtamountorshares.Text) = False Then
                MsgBox("Please enter the correct amount or shares.", MsgBoxStyle.Critical, "Validation")
                txtamountorshares.Focus()
            ElseIf cbofrequency.Text = "" Or cbofrequency.Text = "SELECT FREQUENCY" Then
                MsgBox("Please select the correct frequency.", MsgBoxStyle.Critical, "Validation")
                cbofrequency.Focus()
            ElseIf txtdayofthemonth.Text = "" Or IsNumeric(txtdayofthemonth.Text) = False Then
                MsgBox("Please enter the correct day of the month.", MsgBoxStyle.Critical, "Validation")
                txtdayofthemonth.Focus()
            ElseIf cbodayoftheweek.Text = "SELECT DAY OF THE WEEK" And cbofrequency.Text = "WEEKLY" Then
                MsgBox("Please enter the correct day of the week.", MsgBoxStyle.Critical, "Validation")
                cbodayoftheweek.Focus()
            Else
                ' Because noteobject is declared As Object, the property assignments below are
                ' late-bound, and text such as "250.75" is converted at run time to the Double
                ' 250.75; text that cannot convert raises an exception caught below.
                Dim noteobject As Object = New Object
                noteobject = New NotesData

                'populate objects to serialize
                noteobject.created_on = Format(txtdate.Value, "yyyy-MM-dd")
                noteobject.account_id = AccountId
                noteobject.credit_account_id = txtcreditaccountid.Text
                noteobject.credit_account_type = cbocreditaccounttype.Text
                noteobject.start_date = Format(txtstartdate.Value, "yyyy-MM-dd")
                noteobject.end_date = Format(txtenddate.Value, "yyyy-MM-dd")
                noteobject.amount_or_shares = txtamountorshares.Text
                noteobject.frequency = cbofrequency.Text
                noteobject.day_of_the_month = txtdayofthemonth.Text
                ' ToString gives, for example, "3" for WEDNESDAY, which late binding turns back
                ' into the Integer 3.
                noteobject.day_of_the_week = cbodayoftheweek.SelectedValue.ToString

                If chkisactive.Checked = True Then
                    noteobject.is_active = "Y"
                Else
                    noteobject.is_active = "N"
                End If

                ' Serialize the standing instruction object to json
                Dim javaScriptSerializer As New JavaScriptSerializer()
                Dim data As String = javaScriptSerializer.Serialize(noteobject)

                Dim jreq As New JSONRequest
                jreq.ResourcePath = "savings_accounts_standing_instructions"
                'insert record
                If btnsave.Text = "&SAVE" Then
                    jreq.CreateRecord(data)

                    btnsave.Enabled = True
                    MsgBox("The record was created succesfully", vbInformation, "Success")
                    Close()
                ElseIf btnsave.Text = "&UPDATE" Then
                    jreq.UpdateRecord(ResourceId, data)

                    MsgBox("The record was updated succesfully.", vbInformation, "Success")
                    Close()
                End If

                'display data in grid
                With frmmain.usrctrlsavingsaccount
                    .ShowStandingInstructions()
                End With

            End If
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        ' Disposes the form without sending anything.
        Me.Dispose()
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Dispose()
    End Sub

    Private Sub txtstartdate_ValueChanged(sender As Object, e As EventArgs) Handles txtstartdate.ValueChanged, txtstartdate.CloseUp
        txtstartdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    Private Sub txtenddate_ValueChanged(sender As Object, e As EventArgs) Handles txtenddate.ValueChanged, txtenddate.CloseUp
        txtenddate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    ''' <summary>
    ''' WEEKLY fills day-of-month with "0" so its numeric check passes, while MONTHLY clears it for
    ''' entry and resets the week combo so -1 is sent. Any other choice leaves both fields as they
    ''' were.
    ''' </summary>
    Private Sub cbofrequency_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbofrequency.SelectedIndexChanged
        If cbofrequency.Text = "WEEKLY" Then
            txtdayofthemonth.Enabled = False : txtdayofthemonth.Text = "0"
            cbodayoftheweek.Enabled = True : cbodayoftheweek.Text = "SELECT DAY OF THE WEEK"
        End If

        If cbofrequency.Text = "MONTHLY" Then
            txtdayofthemonth.Enabled = True : txtdayofthemonth.Text = ""
            cbodayoftheweek.Enabled = False : cbodayoftheweek.Text = "SELECT DAY OF THE WEEK"
        End If
    End Sub
#End Region

#Region "PANEL TITLE BAR MOVEMENT"
    ''' <summary>
    ''' Pos is updated on every move, even without a button held, so the first drag step moves the
    ''' form only by the distance since the previous move event.
    ''' </summary>
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub

    ''' <summary>
    ''' Repeats the title bar drag so that dragging still works while the cursor is over the title
    ''' label.
    ''' </summary>
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub
#End Region
End Class
