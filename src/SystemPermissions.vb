' Reads permission records from the "system_permissions" resource through JSONRequest: either one
' record, to set the IsAllowed flag, or the whole list, to fill a ListView grouped by parent
' permission.
Imports System.Web.Script.Serialization

Public Class SystemPermissions

    Public IsAllowed As Boolean


    Sub GetPermission(ByVal PermissionId As Double)
        Try
            Dim ObjRequest As New JSONRequest
            ObjRequest.ResourcePath = "system_permissions"
            ObjRequest.GetRecord(PermissionId)

            ' IsAllowed becomes True only for an exact "Y"; any other value, including an empty
            ' field, leaves it False.
            If ObjRequest.JsonObj("is_allowed") = "Y" Then
                IsAllowed = True
            Else
                IsAllowed = False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    Sub PopulateLstBox(ByVal lbox As ListView)
        Try
      Dim objData As New JSONRequest
      objData.ResourcePath = "system_permissions"
      objData.GetRecords("")

      lbox.Items.Clear()

      Dim rowCounter As Integer = 0
      For Each i In objData.JsonArray
        With lbox
          If i("parent_id") = 0 Then
            .Groups.Add(New ListViewGroup(i("permission_name")))
          End If

          If i("parent_id") > 0 Then
            .Items.Add(i("permission_name"))

            ' A child joins the group added most recently, so the records must list each parent
            ' ahead of its children; a child that comes before any parent makes Groups(-1) fail.
            .Items(.Items.Count - 1).Group = .Groups(.Groups.Count - 1)
            ' rowCounter counts only children, and only children become items, so it equals the
            ' index of the item just added.
            .Items(rowCounter).Tag = i("permission_id")

            rowCounter += 1
          End If
        End With

      Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
