' Loads client data from the "clients" resource through a JSONRequest and puts it on screen.
' ShowRecords passes a list view and a query string to PopulateLstBox, which adds one row per
' returned client and then updates the pager on the main form's clients control. EditRecord
' fetches one client by id and fills the create-client form in edit mode. GetRecord fetches the
' same record but only stores it in ClientData. Every method rethrows failures as a plain
' Exception that carries only the original message.
Imports System.Web.Script.Serialization

Public Class Clients
#Region "ShowRecords"
    ''' <summary>
    ''' All the work, including clearing the list, happens in PopulateLstBox.
    ''' </summary>
    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub
#End Region

#Region "PLACEHOLDERS"

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            ' Clearing first keeps inc equal to the index of the row just added, so
            ' Items.Item(inc) below and Items.Count - 1 refer to the same row.
            lbox.Items.Clear()

            Dim jsonhttprequest As New JSONRequest
            jsonhttprequest.ResourcePath = "clients"
            jsonhttprequest.GetRecords(strparams)

            Dim inc As Integer = 0
            For Each keyvaluepair In jsonhttprequest.JsonArray
                With lbox
                    .Items.Add(keyvaluepair("client_id"))
                    .Items.Item(inc).Tag = keyvaluepair("client_id")

                    ' Even rows get Gainsboro and odd rows get White, so the first row (inc 0) is
                    ' grey, the second white and the third grey again.
                    If inc Mod 2 = 0 Then
                        .Items.Item(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items.Item(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items.Item(.Items.Count - 1).SubItems
                        .Add(keyvaluepair("office_name"))

                        ' When client_type_id is 1, the name column joins the first, middle and
                        ' last name with single spaces; any other type shows business_name
                        ' instead.
                        If keyvaluepair("client_type_id") = 1 Then
                            .Add(keyvaluepair("first_name") & " " & keyvaluepair("middle_name") & " " & keyvaluepair("last_name"))
                        Else
                            .Add(keyvaluepair("business_name"))
                        End If

                        .Add(keyvaluepair("telephone"))
                        .Add(keyvaluepair("status_type_name"))
                    End With
                End With
                inc += 1
            Next

            ' Pager state comes from the same request, so the label reads "Page 2 of 5" when
            ' JsonPage is 2 and JsonTotalPages is 5.
            With frmmain.usrctrlclients.PaginationControl
                .UsrCtrl = frmmain.usrctrlclients
                .Page = jsonhttprequest.JsonPage
                .TotalPages = jsonhttprequest.JsonTotalPages
                .lblnavigation.Text = "Page " + CStr(jsonhttprequest.JsonPage) + " of " + CStr(jsonhttprequest.JsonTotalPages)
            End With

        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack trace are not passed
            ' on.
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

#Region "PUBLIC VARIABLES"

    ''' <summary>
    ''' Holds the last client object fetched by GetRecord and stays Nothing until a fetch succeeds.
    ''' </summary>
    Public ClientData As Object

#End Region

#Region "EDIT RECORD"

    Public Sub EditRecord(ByVal ResourceId As Double)
        Try
            Dim jsonhttprequest As New JSONRequest
            jsonhttprequest.ResourcePath = "clients"
            jsonhttprequest.GetRecord(ResourceId)

            With frmcreateclient
                ' The form is shown before its fields are filled, and ResourceId is taken from the
                ' returned client_id rather than from the argument.
                .Show()

                .ResourceId = jsonhttprequest.JsonObj("client_id")
                .lblformtitlebar.Text = "Edit Client"
                .btnsave.Text = "&UPDATE"

                .cbooffices.Text = jsonhttprequest.JsonObj("office_name")
                .txtcreatedon.Value = jsonhttprequest.JsonObj("created_on")
                .txtcreatedon.Enabled = False

                .cboclienttypes.Text = jsonhttprequest.JsonObj("client_type_name")

                .cboclassifications.Text = jsonhttprequest.JsonObj("classification_type_name")

                If jsonhttprequest.JsonObj("client_type_id") = 1 Then
                    .txtfirstname.Text = jsonhttprequest.JsonObj("first_name")
                    .txtmiddlename.Text = jsonhttprequest.JsonObj("middle_name")
                    .txtlastname.Text = jsonhttprequest.JsonObj("last_name")
                Else
                    .txtbusinessname.Text = jsonhttprequest.JsonObj("business_name")
                End If

                .txtdob.Value = jsonhttprequest.JsonObj("dob")
                .txtidno.Text = jsonhttprequest.JsonObj("national_id_no")

                ' Only "M" maps to MALE; any other gender value, including an empty one, shows
                ' FEMALE.
                If jsonhttprequest.JsonObj("gender") = "M" Then
                    .cbogender.Text = "MALE"
                Else
                    .cbogender.Text = "FEMALE"
                End If

                .cboclassifications.Text = jsonhttprequest.JsonObj("classification_type_name")

                .txtaddressline1.Text = jsonhttprequest.JsonObj("address_line_1")
                .txtaddressline2.Text = jsonhttprequest.JsonObj("address_line_2")
                .txtstate.Text = jsonhttprequest.JsonObj("state")
                .txttown.Text = jsonhttprequest.JsonObj("city")
                .txtzip.Text = jsonhttprequest.JsonObj("zip")

                .txttelephone.Text = jsonhttprequest.JsonObj("telephone")
                .txtresidence.Text = jsonhttprequest.JsonObj("residence")
                .txtemailaddress.Text = jsonhttprequest.JsonObj("email_address")

                .cbocountries.Text = jsonhttprequest.JsonObj("country_name")

            End With
        Catch er As Exception
            Throw New Exception(er.Message)
        End Try
    End Sub

#End Region

#Region "GET RECORD"

    Public Sub GetRecord(ByVal ResourceId As Double)
        Try
            Dim jsonhttprequest As New JSONRequest
            jsonhttprequest.ResourcePath = "clients"
            jsonhttprequest.GetRecord(ResourceId)

            ' This assignment runs only after GetRecord returns, so a failed request leaves the
            ' previous ClientData in place.
            ClientData = jsonhttprequest.JsonObj
        Catch er As Exception
            Throw New Exception(er.Message)
        End Try
    End Sub

#End Region

End Class
