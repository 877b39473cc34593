' Converts image data: decodes bytes into a standalone bitmap, parses hexadecimal text into bytes,
' and clips a picture box image to a circle.
Imports System.IO
Imports System.Drawing.Drawing2D

Module mdlimages

    Public Function byteArrayToImage(ByVal byteArrayIn As Byte()) As Image
        Try
            Using MS As New MemoryStream(byteArrayIn)
                Using img As Image = Image.FromStream(MS)
                    ' Copying into a new Bitmap detaches the result from the stream disposed on
                    ' return.
                    Return New Bitmap(img)
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function HexToByteArray(ByVal s As String) As Byte()
        Try
            s = s.Replace(" ", "")
            ' Spaces are stripped first, so "0A FF" yields bytes 10 and 255; odd lengths and bad
            ' digits reach the catch and return Nothing.
            If (s.Length And &H1) = 1 Then
                Throw New FormatException("Odd string length when even string length is required.")
            End If
            Dim buffer(s.Length \ 2 - 1) As Byte
            Dim i As Int32
            For i = 0 To s.Length \ 2 - 1
                buffer(i) = CByte(Convert.ToByte(s.Substring(i * 2, 2), 16))
                Application.DoEvents()
            Next
            Return buffer
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Sub CropImage(ByVal pic As PictureBox)
        Dim img = pic.Image
        Dim bmp = New Bitmap(img.Width, img.Height)
        Using g = Graphics.FromImage(bmp)

            Dim pth = New GraphicsPath
            ' The circle is fixed at 112 pixels from the top-left whatever the image size, and
            ' pixels outside it stay transparent.
            pth.AddEllipse(0, 0, 112, 112)

            Dim reg = New Region(pth)

            g.Clip = reg
            g.DrawImage(img, Point.Empty)
        End Using

        pic.Image = bmp
    End Sub


End Module
