''' <summary>
''' Collects the details of a branch office, checks them, and sends them as JSON to the "offices"
''' resource, either creating a new record or updating the record identified by ResourceId. The
''' caption of btnsave picks the mode, so a caller must set that caption, and ResourceId when
''' updating, before showing the form. After a successful call the form closes and asks the offices
''' list on frmmain to fetch its records again. Dragging the title bar panel or its label moves the
''' borderless window, using the last mouse position kept in Pos.
''' </summary>
Public Class frmcreateoffice
    ''' <summary>
    ''' This property is to hold/keep the resource id to update
    ''' </summary>
    ''' <remarks></remarks>
    Public ResourceId As Double
    ''' <summary>
    ''' Last screen position of the mouse, shared by both title bar handlers so that each move is
    ''' measured from the previous one.
    ''' </summary>
    Private Pos As Point

    Private Sub frmcreateoffice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'populate countries comboxbox
            Dim co As New Countries
            ' The "SELECT COUNTRY" entry is the placeholder that the save validation rejects.
            co.PopulateCountryCombobox(cbocountries, "SELECT COUNTRY")

            ' The office type is fixed and locked here, so the office type check in the save
            ' handler passes unless another value is set elsewhere.
            cboofficetype.Text = "BRANCH OFFICE"
            cboofficetype.Enabled = False

            Me.ActiveControl = Me.txtofficename

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub btnsave_Click_1(sender As Object, e As EventArgs) Handles btnsave.Click
        Try

            'validations

            If txtofficename.Text = "" Then
                MsgBox("Please enter the correct office name.", MsgBoxStyle.Critical, "Validation")
                txtofficename.Focus()
                Exit Sub
            End If
            If cboofficetype.Text = "" Or cboofficetype.Text = "--NOT SELECTED--" Then
                MsgBox("Please select the correct office type.", MsgBoxStyle.Critical, "Validation")
                cboofficetype.Focus()
                Exit Sub
            End If
            If txtaddressline1.Text = "" Then
                MsgBox("Please select the correct address.", MsgBoxStyle.Critical, "Validation")
                txtaddressline1.Focus()
                txtaddressline1.Focus()
                Exit Sub
            End If
            If txtstate.Text = "" Then
                MsgBox("Please select the correct county/state.", MsgBoxStyle.Critical, "Validation")
                txtstate.Focus()
                Exit Sub
            End If
            If txttown.Text = "" Then
                MsgBox("Please enter the correct town.", MsgBoxStyle.Critical, "Validation")
                txttown.Focus()
                Exit Sub
            End If
            If txtpostcode.Text = "" Then
                MsgBox("Please enter the correct post or zip code.", MsgBoxStyle.Critical, "Validation")
                txtpostcode.Focus()
                Exit Sub
            End If
            If txtphone.Text = "" Then
                MsgBox("Please enter the correct phone.", MsgBoxStyle.Critical, "Validation")
                txtphone.Focus()
                Exit Sub
            End If
            If cbocountries.Text = "" Or cbocountries.Text = "SELECT COUNTRY" Then
                MsgBox("Please select the correct country.", MsgBoxStyle.Critical, "Validation")
                cbocountries.Focus()
                Exit Sub
            End If

            'instantiate my office data object/class so as to put data into
            Dim myofficedata As New MyOfficeData
            myofficedata.office_type = cboofficetype.Text
            myofficedata.office_name = txtofficename.Text
            myofficedata.address_line_1 = txtaddressline1.Text
            myofficedata.address_line_2 = txtaddressline2.Text
            myofficedata.state = txtstate.Text
            myofficedata.city = txttown.Text
            myofficedata.zip = txtpostcode.Text
            myofficedata.telephone = txtphone.Text
            ' If the selected item has no bound value, SelectedValue is Nothing and ToString
            ' throws, so the Catch block shows the error instead of saving.
            myofficedata.country_id = CInt(cbocountries.SelectedValue.ToString)

            'convert MyOfficeData object to Json object

            Dim jsSerial As New System.Web.Script.Serialization.JavaScriptSerializer

            Dim jsonString As String

            ' Property names of MyOfficeData become the JSON keys, for example
            ' {"office_type":"BRANCH OFFICE", ..., "country_id":5}, so renaming a property changes
            ' what the server receives.
            jsonString = jsSerial.Serialize(myofficedata)

            'save data to the database
            Dim jsonrequest As New JSONRequest
            jsonrequest.ResourcePath = "offices"

            ' The caption includes the ampersand used for the keyboard shortcut; a caption
            ' matching neither branch makes the click do nothing after validation.
            If btnsave.Text = "&SAVE" Then

                'save data to the database

                jsonrequest.CreateRecord(jsonString)

                ' The success message reads "office_id" from the response that CreateRecord leaves
                ' in JsonObj.
                btnsave.Enabled = True

                'display success message to the user 

                MsgBox("The office # " & jsonrequest.JsonObj("office_id") & " was created succesfully", MsgBoxStyle.Information, "Success")

                'close the form
                Me.Close()

                'reload the fetched office records so that i can see the created/updated office
                'refer to frmmain 
                frmmain.usrctrloffices.GetRecords()


            ElseIf btnsave.Text = "&UPDATE" Then

                ' ResourceId must already hold the id of the record being edited, and the message
                ' below again reads "office_id" from the response.
                jsonrequest.UpdateRecord(ResourceId, jsonString)

                'display success message to the user 

                MsgBox("The office # " & jsonrequest.JsonObj("office_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")

                'close the form
                Me.Close()

                'reload the fetched office records so that i can see the created/updated office
                'refer to frmmain 
                frmmain.usrctrloffices.GetRecords()

            End If

        Catch ex As Exception
            ' An error from validation, serialization or the request ends here, and the form stays
            ' open with the entered data.
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub
    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The form moves by the change in screen position: with Pos at (100,100) and the mouse
            ' at (110,105), the form shifts by (10,5).
            Me.Location += Control.MousePosition - Pos
        End If
        ' Pos is updated on every move, even with no button held, so the first step of a drag does
        ' not jump.
        Pos = Control.MousePosition
    End Sub
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub

    'MyOfficeData is instantiated in btnsave_click() method 

    Public Class MyOfficeData
        ''' <summary>
        ''' Only shown fields are sent; no office id is part of the body, since updates take the id
        ''' separately.
        ''' </summary>
        Public Property office_type As String
        Public Property office_name As String
        Public Property address_line_1 As String
        Public Property address_line_2 As String
        Public Property city As String
        Public Property state As String
        Public Property zip As String
        Public Property telephone As String
        Public Property country_id As Integer
    End Class

End Class
