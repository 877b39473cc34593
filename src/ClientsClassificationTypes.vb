' Loads every classification type and binds it to a combo box as name-to-id pairs, with a default
' entry supplied by the caller placed first.
Imports System.Web.Script.Serialization

Public Class ClientsClassificationTypes

#Region "COMBOBOX"

    Public Sub PopulateCombobox(ByVal cbox As ComboBox, ByVal strdefaultvalue As String)
        Try
            Dim jsonhttprequest As New JSONRequest
            jsonhttprequest.ResourcePath = "client_classification_types"
            jsonhttprequest.GetRecords("")

            Dim jsonarray As Array = jsonhttprequest.JsonArray

            Dim dict As New Dictionary(Of String, Integer)
            ' The default entry maps to id 0; a returned name equal to it, or any duplicate name,
            ' makes Dictionary.Add throw.
            dict.Add(strdefaultvalue, 0)

            For Each keyvaluepair In jsonarray
                dict.Add(keyvaluepair("classification_type_name"), keyvaluepair("classification_type_id"))
            Next

            ' With Key set for display and Value as the value member, SelectedValue returns the
            ' classification_type_id.
            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            cbox.DataSource = New BindingSource(dict, vbNullString)
            cbox.Text = strdefaultvalue
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

End Class
