''' <summary>
''' Crops a PictureBox image to a circle: the picture is scaled to 400 by 400, drawn into a new
''' bitmap through an elliptical clip, and shown stretched in its place.
''' </summary>
Public Class FormatImages

    Public Sub New()
    End Sub
    Sub Round(pctbox As PictureBox)
        Try
            Dim img As Image = pctbox.Image
            Dim w As Integer = 0
            Dim h As Integer = 0
            img = New Bitmap(img, New Size(400, 400))

            ' A new Bitmap starts fully transparent, so pixels outside the ellipse stay
            ' see-through.
            Dim bmp As New Bitmap(img.Width, img.Height)

            Using grp As Graphics = Graphics.FromImage(bmp)
                Dim ellipse As New Drawing2D.GraphicsPath()
                ellipse.AddEllipse(0, 0, bmp.Width, bmp.Height)
                Dim region As New Region(ellipse)
                grp.Clip = region
                grp.DrawImage(img, Point.Empty)
            End Using

            pctbox.Image = bmp
            pctbox.SizeMode = PictureBoxSizeMode.StretchImage
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
