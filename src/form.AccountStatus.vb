''' <summary>
''' Records a dated, narrated status change for a client or an account and posts it as JSON. The
''' caller sets ResourceId, ResourcePath and AppliesTo before showing the form. Load fills the
''' status list filtered by AppliesTo. Save validates the inputs, builds the payload matching
''' ResourcePath, sends it through JSONRequest and then refreshes the matching view on frmmain.
''' </summary>
Public Class frmaccountstatus

    Public ResourceId As Integer
    ''' <summary>
    ''' Picks the payload class ("clients_statuses" gives a client payload, anything else an account
    ''' payload), the endpoint and which main-form view reloads after saving.
    ''' </summary>
    Public ResourcePath As String
    Public AppliesTo As String

    Private Sub frmaccountstatus_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim status As New StatusTypes
            status.PopulateStatusCombobox(cboaccountstatus, "SELECT STATUS", AppliesTo)
            ' A single-space custom format makes the picker look empty; Save treats this format as
            ' "no date chosen" until ValueChanged or CloseUp replaces it.
            txtdate.CustomFormat = " "
            txtdate.Format = DateTimePickerFormat.Custom
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Validation")
                txtdate.Focus()
            ElseIf cboaccountstatus.Text = "" Or cboaccountstatus.Text = "SELECT STATUS" Then
                MsgBox("Please select the correct status", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Validation")
                cboaccountstatus.Focus()
            ElseIf txtnarration.Text = "" Then
                MsgBox("Please enter the correct narration.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Validation")
                txtnarration.Focus()
            Else
                ' Typed as Object so the property assignments below are late-bound; the class
                ' chosen decides whether client_id or account_id exists.
                Dim statusdata As Object = New Object
                If ResourcePath = "clients_statuses" Then
                    statusdata = New ClientStatusData
                    statusdata.client_id = ResourceId
                Else
                    statusdata = New AccountStatusData
                    statusdata.account_id = ResourceId
                End If
                ' The value is sent as year-month-day, whatever dd/MMM/yyyy format the picker
                ' displays.
                statusdata.created_on = Format(txtdate.Value, "yyyy-MM-dd")
                ' Under late binding this string is converted to Integer for status_type_id; a
                ' non-numeric value throws and is reported by the Catch.
                statusdata.status_type_id = cboaccountstatus.SelectedValue.ToString
                statusdata.narration = txtnarration.Text
                Dim ser As New System.Web.Script.Serialization.JavaScriptSerializer()
                Dim postbody As String = ser.Serialize(statusdata)
                Dim jsonconsumer As New JSONRequest
                jsonconsumer.ResourcePath = ResourcePath
                If btnsave.Text = "&SAVE" Then
                    jsonconsumer.CreateRecord(postbody)
                    btnsave.Enabled = True
                    MsgBox("The new status was applied succesfully", MsgBoxStyle.Information, "Success")
                    ' Closing raises Closing, which disposes the form, but this handler still goes
                    ' on to run the refresh calls below.
                    Me.Close()
                    If ResourcePath = "clients_statuses" Then
                        frmmain.usrctrlclientaccount.LoadAccounts()
                    ElseIf ResourcePath = "savings_accounts_statuses" Then
                        frmmain.usrctrlsavingsaccount.ShowAccount()
                    ElseIf ResourcePath = "shares_accounts_statuses" Then
                        frmmain.usrctrlsharesaccount.ShowAccount()
                    ElseIf ResourcePath = "loans_accounts_statuses" Then
                        frmmain.usrctrlloanaccount.ShowAccount()
                    End If
                End If
            End If
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub frmaccountstatus_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Disposing on close means a closed instance cannot be shown again, so callers need a new
        ' form each time.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Property names are serialized unchanged as the JSON keys, so renaming one changes the posted
    ''' body.
    ''' </summary>
    Private Class AccountStatusData
        Public Property created_on As String
        Public Property status_type_id As Integer
        Public Property narration As String
        Public Property account_id As Integer
    End Class
    Private Class ClientStatusData
        Public Property created_on As String
        Public Property status_type_id As Integer
        Public Property narration As String
        Public Property client_id As Integer
    End Class
End Class
