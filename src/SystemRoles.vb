' Loads system role records from the "system_roles" resource and shows them in ListViews or in the
' role edit form. PopulateLstBox, called directly or through ShowRecords, fills a striped list
' with each role's user count and then updates the roles page's pagination control from the page
' data in the response. PopulateUserListBox fills a striped list of role names only and leaves
' pagination untouched. EditRecord loads one role, opens frmcreaterole and ticks the permissions
' that the role holds.
Imports System.Web.Script.Serialization


Public Class SystemRoles

    ''' <summary>
    '''  Just a wrapper for the PopulateLstbox() method.
    ''' </summary>
    Sub ShowRecords(ByVal lbox As ListView, ByVal strparams As String)
        Try
            PopulateLstBox(lbox, strparams)
        Catch ex As Exception
            ' Every method here rethrows a failure as a plain Exception that carries only the
            ' original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub


    Sub PopulateLstBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()

            Dim ObjRequest As New JSONRequest
            ObjRequest.ResourcePath = "system_roles"
            ObjRequest.GetRecords(strparams)

            Dim rowCounter As Integer = 0
            For Each i In ObjRequest.JsonArray
                With lbox
                    .Items.Add(i("system_role_name"))
                    ' Tag keeps the role id of the row; rowCounter matches the index of the item
                    ' just added because the list was cleared first.
                    .Items(rowCounter).Tag = i("system_role_id")

                    ' Rows alternate colours by position: rows 0, 2 and 4 are Gainsboro, and rows
                    ' 1 and 3 are White.
                    If rowCounter Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems
                        .Add(i("total_users"))

                    End With
                End With

                rowCounter += 1
            Next

            ' Set Pagination
            With frmmain.usrctrlsystemroles.usrctrlpagination
                .UsrCtrl = frmmain.usrctrlsystemroles
                .Page = ObjRequest.JsonPage
                .TotalPages = ObjRequest.JsonTotalPages
                ' If the response reports page 2 of 5 total pages, the label reads "Page 2 of 5".
                .lblnavigation.Text = "Page " & ObjRequest.JsonPage & " of " & ObjRequest.JsonTotalPages
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Sub PopulateUserListBox(ByVal lbox As ListView, ByVal strparams As String)
        Try
            lbox.Items.Clear()

            Dim objData As New JSONRequest
            objData.ResourcePath = "system_roles"
            objData.GetRecords(strparams)


            Dim rowCounter As Integer = 0
            For Each i In objData.JsonArray
                With lbox
                    .Items.Add(i("system_role_name"))
                    .Items(rowCounter).Tag = i("system_role_id")

                    If rowCounter Mod 2 = 0 Then
                        .Items(.Items.Count - 1).BackColor = Color.Gainsboro
                    Else
                        .Items(.Items.Count - 1).BackColor = Color.White
                    End If

                    With .Items(.Items.Count - 1).SubItems


                    End With
                End With

                rowCounter += 1
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Retrieves the record and then displays the edit form.
    ''' </summary>
    Sub EditRecord(ByVal ResourceId As Double)
        Try
            Dim ObjRequest As New JSONRequest
            ObjRequest.ResourcePath = "system_roles"
            ObjRequest.GetRecord(ResourceId)

            With frmcreaterole
                .Show()

                .ResourceId = ObjRequest.JsonObj("system_role_id")

                .lblformtitlebar.Text = "Edit System Role"
                .btnsave.Text = "&UPDATE"
                .txtrolename.Text = ObjRequest.JsonObj("system_role_name")

                ' Each id in the role's system_permissions list is compared with the Tag of every
                ' item in lstpermissions, and matching items are checked; ids with no matching
                ' item are skipped.
                For Each i In ObjRequest.JsonObj("system_permissions")

                    For c = 0 To .lstpermissions.Items.Count - 1
                        If i = .lstpermissions.Items(c).Tag Then
                            .lstpermissions.Items(c).Checked = True
                        End If

                    Next
                Next
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
