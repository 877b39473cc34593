''' <summary>
''' Lists next-of-kin records from the next_of_kins resource in the client account ListView and
''' opens the create form in update mode for a chosen record. PopulateLstBox clears the list, adds
''' one row per returned record keyed by next_of_kin_id, alternates row colours and updates the
''' client account pagination control with the returned page and total pages. EditRecord fetches one
''' record by id and copies its fields onto frmcreatenextofkin. Errors are rethrown as new
''' Exceptions with the original message.
''' </summary>
Public Class NextOfKins

    Public Sub ShowRecords(lbox As ListView, strparams As String)
        Call PopulateLstBox(lbox, strparams)
    End Sub

    Public Sub PopulateLstBox(lbox As ListView, strparams As String)

        Try

            lbox.Items.Clear()

            Dim http As New JSONRequest
            http.ResourcePath = "next_of_kins"
            http.GetRecords(strparams)

            Dim n As Integer = 0
            For Each item In http.JsonArray
                With lbox

                    Dim dt As New Date
                    ' created_on must convert to a Date or the loop throws, and the first column
                    ' shows it as a two-digit day, an abbreviated month and a four-digit year.
                    dt = item("created_on")
                    .Items.Add(dt.ToString("dd/MMM/yyyy"))

                    ' Because the list was cleared, n equals the new row's index, so each Tag
                    ' holds that row's next_of_kin_id.
                    .Items(n).Tag = item("next_of_kin_id")

                    If n Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems
                        .Add(item("first_name") & " " & item("last_name"))
                        .Add(item("address_line_1"))
                        .Add(item("telephone"))
                    End With
                End With
                n += 1
            Next

            With frmmain.usrctrlclientaccount.Pagination
                .UsrCtrl = frmmain.usrctrlclientaccount
                .Page = http.JsonPage
                .TotalPages = http.JsonTotalPages
                .lblnavigation.Text = "Page " & http.JsonPage & " of " & http.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Sub EditRecord(ResourceId As Double)

        Try
            Dim http As New JSONRequest
            http.ResourcePath = "next_of_kins"
            http.GetRecord(ResourceId)

            With frmcreatenextofkin
                ' The form is shown before its fields are filled, and its button and title are
                ' switched to update wording.
                .Show()
                .btnsave.Text = "&UPDATE"
                .lblformtitlebar.Text = "Update Next of Kin"
                .ResourceId = http.JsonObj("next_of_kin_id")
                .ClientId = http.JsonObj("client_id")
                .txtcreatedon.Value = Format(CDate(http.JsonObj("created_on")), "yyyy-MM-dd")
                ' The creation date is written as a yyyy-MM-dd string and then locked so it cannot
                ' be changed while updating.
                .txtcreatedon.Enabled = False
                .txtfirstname.Text = http.JsonObj("first_name")
                .txtmiddlename.Text = http.JsonObj("middle_name")
                .txtlastname.Text = http.JsonObj("last_name")
                .cborelationships.Text = http.JsonObj("relationship_type_name")
                .txtcustomrelationship.Text = http.JsonObj("custom_relationship_type_name")
                .txtidno.Text = http.JsonObj("national_id_no")
                .txtaddressline1.Text = http.JsonObj("address_line_1")
                .txtaddressline2.Text = http.JsonObj("address_line_2")
                .txtstate.Text = http.JsonObj("state")
                .txttown.Text = http.JsonObj("city")
                .txtzip.Text = http.JsonObj("zip")
                .txttelephone.Text = http.JsonObj("telephone")
                .txtresidence.Text = http.JsonObj("residence")
                .txtemailaddress.Text = http.JsonObj("email_address")
                .cbocountries.Text = http.JsonObj("country_name")
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub
End Class
