Imports System.Web.Script.Serialization

''' <summary>
''' Collects vendor details, checks them, and sends them as JSON to the "vendors" resource through
''' JSONRequest, either creating a new record or updating an existing one. Load fills the vendor
''' type and country combo boxes with placeholder captions, and the save handler rejects those same
''' captions. On save, the fields are copied into a VendorData object and serialized. The save
''' button's caption then picks CreateRecord or UpdateRecord. In update mode the caller must set
''' ResourceId and the "&amp;UPDATE" caption before saving. After a successful call the form closes
''' and asks frmmain.usrctrlexpenses to reload its records.
''' </summary>
Public Class frmcreatevendor


    ''' <summary>
    ''' Only update mode reads this, as the record id passed to UpdateRecord.
    ''' </summary>
    Public ResourceId As Double = 1

    ''' <summary>
    ''' The placeholder strings passed here must match the ones btnsave_Click compares against, or
    ''' an unselected combo would pass validation. Any load error is shown in a message box and the
    ''' form stays open.
    ''' </summary>
    Private Sub frmcreatevendor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Dim objCountries As New Countries

            objCountries.PopulateCountryCombobox(cbocountries, "SELECT COUNTRY")

            Dim objEmployeeType As New VendorTypes

            objEmployeeType.PopulateCombobox(cbovendortypes, "SELECT VENDOR TYPE")

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")

        End Try

    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click

        Try

            If Me.txtvendorname.Text = "" Then

                MsgBox("Please enter the correct vendor name.", MsgBoxStyle.Critical, "Validation")

                Me.txtvendorname.Focus()

            ElseIf Me.cbovendortypes.Text = "" Or Me.cbovendortypes.Text = "SELECT VENDOR TYPE" Then

                MsgBox("Please select the correct vendor type.", MsgBoxStyle.Critical, "Validation")

                Me.cbovendortypes.Focus()

            ElseIf Me.txtaddressline1.Text = "" Then

                MsgBox("Please select the correct address.", MsgBoxStyle.Critical, "Validation")

                Me.txtaddressline1.Focus()
                Me.txtaddressline1.Focus()

            ElseIf Me.txtstate.Text = "" Then

                MsgBox("Please select the correct county/state.", MsgBoxStyle.Critical, "Validation")

                Me.txtstate.Focus()

            ElseIf Me.txttown.Text = "" Then

                MsgBox("Please enter the correct town.", MsgBoxStyle.Critical, "Validation")

                Me.txttown.Focus()

            ElseIf Me.txtpostcode.Text = "" Then

                MsgBox("Please enter the correct post or zip code.", MsgBoxStyle.Critical, "Validation")

                Me.txtpostcode.Focus()

            ElseIf Me.txtphone.Text = "" Then

                MsgBox("Please enter the correct phone.", MsgBoxStyle.Critical, "Validation")

                Me.txtphone.Focus()

            ElseIf Me.cbocountries.Text = "" Or Me.cbocountries.Text = "SELECT COUNTRY" Then

                MsgBox("Please select the correct country.", MsgBoxStyle.Critical, "Validation")

                Me.cbocountries.Focus()

            Else

                ' The button is disabled to block a second submit during the request. The Catch
                ' block turns it back on after a failure.
                Me.btnsave.Enabled = False

                Dim objVendor As New VendorData

                With objVendor

                    .vendor_name = Me.txtvendorname.Text

                    ' SelectedValue must convert to an integer. A missing or non-numeric value
                    ' throws here, and the Catch block handles it.
                    .vendor_type_id = CInt(Me.cbovendortypes.SelectedValue.ToString)
                    .address_line_1 = Me.txtaddressline1.Text
                    .address_line_2 = Me.txtaddressline2.Text
                    .state = Me.txtstate.Text
                    .city = Me.txttown.Text
                    .zip = Me.txtpostcode.Text
                    .telephone = Me.txtphone.Text
                    .email_address = Me.txtemailaddress.Text
                    ' Like the vendor type, the country id comes from SelectedValue, not the
                    ' visible text. Typed text that matches no item can pass validation but fail
                    ' or mismatch here.
                    .country_id = CInt(Me.cbocountries.SelectedValue.ToString)

                    Dim ser As JavaScriptSerializer = New JavaScriptSerializer

                    Dim strVendorData = ser.Serialize(objVendor)

                    Dim objJSONRequest As New JSONRequest

                    objJSONRequest.ResourcePath = "vendors"

                    ' The button caption picks create or update, so it must match these strings
                    ' exactly, including the mnemonic ampersand.
                    If Me.btnsave.Text = "&SAVE" Then

                        ' Once this returns, the success message reads vendor_id from JsonObj, so
                        ' the message relies on the request having filled that key.
                        objJSONRequest.CreateRecord(strVendorData)

                        Me.btnsave.Enabled = True

                        MsgBox("The vendor # " & objJSONRequest.JsonObj("vendor_id") & " was created succesfully", MsgBoxStyle.Information, "Success")

                        ' The list refresh runs after this form closes.
                        Me.Close()

                        frmmain.usrctrlexpenses.GetRecords()

                    ElseIf Me.btnsave.Text = "&UPDATE" Then

                        ' ResourceId defaults to 1, so a caller that switches to update mode
                        ' without setting it targets record 1. This branch does not re-enable the
                        ' button, because the form closes right after.
                        objJSONRequest.UpdateRecord(Me.ResourceId, strVendorData)

                        MsgBox("The vendor # " & objJSONRequest.JsonObj("vendor_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")

                        Me.Close()

                        frmmain.usrctrlexpenses.GetRecords()

                    End If

                End With

            End If

        Catch ex As Exception

            Me.btnsave.Enabled = True

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")

        End Try

    End Sub

    ''' <summary>
    ''' Closes without saving, and discards any entered text.
    ''' </summary>
    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Behaves exactly like btnclose: the form closes and nothing is sent.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' JavaScriptSerializer uses these property names as the JSON keys. Renaming a property changes
    ''' the payload sent to the vendors resource.
    ''' </summary>
    Public Class VendorData
        ''' <summary>
        ''' The two id properties are Integer, so they serialize as JSON numbers. All the other
        ''' properties serialize as strings.
        ''' </summary>
        Public Property vendor_name As String
        Public Property vendor_type_id As Integer
        Public Property address_line_1 As String
        Public Property address_line_2 As String
        Public Property state As String
        Public Property city As String
        Public Property zip As String
        Public Property telephone As String
        Public Property email_address As String
        Public Property country_id As Integer

    End Class

End Class
