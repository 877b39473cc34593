' Clicking the button builds a one-property object, serializes it to JSON and sends it through
' JSONRequest as a new record under the tests resource path. It then shows a confirmation and
' closes the form.
Imports System
Imports System.Web.Script.Serialization
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Public Class frmtry

    Private Sub frmtry_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

            Dim officedata As New MyOfficeData
            officedata.office_type = "x"

            Dim serializer = New JavaScriptSerializer()
            ' JavaScriptSerializer turns property names into JSON keys, so the key sent is
            ' office_type.
            Dim json = serializer.Serialize(officedata)

            Dim jsonclient As New JSONRequest
            jsonclient.ResourcePath = "tests"
            jsonclient.CreateRecord(json)
            MsgBox("Okay")
            Me.Close()
        Catch ex As Exception
            ' Only the message is carried over into the new exception.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The shape of the JSON payload.
    ''' </summary>
    Public Class MyOfficeData
        Public Property office_type As String
    End Class
End Class
