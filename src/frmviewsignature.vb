' Shows a client's signature and lets the user replace it. On load, the hex text stored in the
' client record for ResourceId is decoded into a picture. From the picture's context menu the user
' picks an image file of at most 50,000 bytes. The file is displayed, hex-encoded, serialized to
' JSON and sent as an update to the clients resource. Dragging the title bar panel or label moves
' the window, using a shared last-mouse-position field.
Imports System
Imports System.Text
Imports System.IO
Imports System.Web.Script.Serialization
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Public Class frmviewsignature
    ''' <summary>
    ''' The caller must set this before the form loads, because both loading and updating use this
    ''' client id.
    ''' </summary>
    Public ResourceId As Integer
    ''' <summary>
    ''' Hex text of the most recently chosen file, two uppercase digits per byte.
    ''' </summary>
    Dim strsignature As String
    'code for moving the form
    Private pos As Point


    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub picclient_MouseUp(sender As Object, e As MouseEventArgs) Handles picclient.MouseUp
        ' Releasing any mouse button on the picture opens the signature menu at the cursor's
        ' screen position.
        ctxmnusignature.Show(Cursor.Position)
    End Sub

    Private Sub mnuchangeprofilephoto_Click(sender As Object, e As EventArgs) Handles mnuchangeprofilephoto.Click
        Try
            OpenFileDialog1.Filter =
                "JPG | *.jpg |PNG |*.png|Bitmap |*.bmp|  GIF | *.gif | All Files|*.*"
            OpenFileDialog1.FileName = ""
            If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim strfoldername As String = ""
                strfoldername = OpenFileDialog1.FileName
                Dim objfileinfo = My.Computer.FileSystem.GetFileInfo(strfoldername)
                ' The limit is in bytes, and the message divides by 1000, so a 51,200-byte file is
                ' rejected and reported as 51.2 kbs.
                If objfileinfo.Length > 50000 Then
                    MsgBox("The signature size must be 50 kbs or less. The photo you are attaching has " & (objfileinfo.Length / 1000) & " kbs. Please resize the photo.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Validation")
                Else
                    ' Copying into a new Bitmap and disposing the loaded image releases the lock
                    ' that Image.FromFile holds on the file.
                    Using imgFromFile As Image = Image.FromFile(strfoldername)
                        Me.picclient.Image = New Bitmap(imgFromFile)
                    End Using
                    Dim sb As StringBuilder = New StringBuilder("")
                    ' The raw file bytes are encoded rather than the decoded image, so the stored
                    ' text keeps the file's own format.
                    Dim byt As Byte() = System.IO.File.ReadAllBytes(strfoldername)
                    Dim s As String = ""
                    For Each El As Byte In byt
                        s = Hex(El)
                        ' Hex gives no leading zero, so byte 10 yields "A" and is appended as
                        ' "0A", while 255 stays "FF".
                        If Len(s) < 2 Then
                            sb.Append("0" & s)
                        Else : sb.Append(s)
                        End If
                    Next
                    strsignature = sb.ToString()

                    Dim profilephoto As New ProfilePhoto
                    profilephoto.profile_signature = strsignature

                    Dim serializer = New JavaScriptSerializer()
                    Dim json = serializer.Serialize(profilephoto)

                    Dim jsonclient As New JSONRequest
                    jsonclient.ResourcePath = "clients"
                    jsonclient.UpdateRecord(ResourceId, json)

                    ' client_id is read from the request's JsonObj after UpdateRecord returns.
                    MsgBox("The signature for client # " & jsonclient.JsonObj("client_id") & " was updated succesfully.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Success")

                End If

            End If
        Catch ex As Exception
            ' Any failure, such as an unreadable image or a failed update, puts the initial image
            ' back.
            picclient.Image = Me.picclient.InitialImage
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub frmviewsignature_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim objclient As New Clients
            objclient.GetRecord(ResourceId)
            ' An empty signature shows the placeholder instead of being decoded.
            If objclient.ClientData("profile_signature") <> "" Then
                ' Reverses the upload encoding: hex text becomes bytes, and the bytes become an
                ' image.
                picclient.Image = byteArrayToImage(HexToByteArray(objclient.ClientData("profile_signature")))
            Else
                picclient.Image = picclient.InitialImage

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        'code for moving the form
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The form moves by the mouse delta since the last event, so a move from (100,100) to
            ' (105,98) shifts it by (5,-2).
            Me.Location =
                Me.Location + (Control.MousePosition - pos)
        End If
        ' This is updated even when no button is held, so a drag starts from the current position.
        pos = Control.MousePosition
    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        'code for moving the form
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location =
                Me.Location + (Control.MousePosition - pos)
        End If
        ' Same logic as the label handler, and both handlers share pos.
        pos = Control.MousePosition
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()

    End Sub
    Public Class ProfilePhoto
        Public Property profile_signature As String
    End Class
End Class
