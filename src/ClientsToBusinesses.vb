' Fills a list view with one row per record from the "clients_to_businesses" resource and then
' updates the pager on the main form's client account control. Each row shows the creation date,
' client id, full name and telephone, with ref_id kept in the row's Tag.
Imports System.Web.Script.Serialization

Public Class ClientsToBusinesses
#Region "ShowRecords"
    Public Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        PopulateLstBox(lbox, strparams)
    End Sub
#End Region

#Region "PLACEHOLDERS"

    Public Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            ' Clearing first keeps inc equal to the new row's index, which the Tag assignment
            ' depends on.
            lbox.Items.Clear()

            Dim jsonhttprequest As New JSONRequest
            jsonhttprequest.ResourcePath = "clients_to_businesses"
            jsonhttprequest.GetRecords(strparams)

            Dim inc As Integer = 0
            For Each keyvaluepair In jsonhttprequest.JsonArray
                With lbox
                    .Items.Add(CDate(keyvaluepair("created_on")).ToString("dd/MMM/yyyy"))
                    .Items.Item(inc).Tag = keyvaluepair("ref_id")

                    If inc Mod 2 = 0 Then
                        .Items.Item(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items.Item(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items.Item(.Items.Count - 1).SubItems
                        .Add(keyvaluepair("client_id"))

                        ' The name always joins three parts with spaces, so an empty middle_name
                        ' leaves two spaces between the first and last name.
                        .Add(keyvaluepair("first_name") & " " & keyvaluepair("middle_name") & " " & keyvaluepair("last_name"))

                        .Add(keyvaluepair("telephone"))
                    End With
                End With
                inc += 1
            Next

            ' ClientsCharges uses this same pager, so the list filled last decides the page shown.
            With frmmain.usrctrlclientaccount.Pagination
                .UsrCtrl = frmmain.usrctrlclientaccount
                .Page = jsonhttprequest.JsonPage
                .TotalPages = jsonhttprequest.JsonTotalPages
                .lblnavigation.Text = "Page " + CStr(jsonhttprequest.JsonPage) + " of " + CStr(jsonhttprequest.JsonTotalPages)
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

End Class
