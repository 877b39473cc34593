' Stand-in for the ShapeContainer of the Visual Basic Power Packs (Microsoft.VisualBasic.PowerPacks.Vs):
' a see-through control that covers its parent's client area, holds the shapes and paints them.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly _shapes As ShapeCollection
        Private _host As Control
        Private _lastsize As Size

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
            _shapes = New ShapeCollection(Me)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For Each s In _shapes
                s.Draw(e.Graphics)
            Next
        End Sub

        ' The shapes' coordinates are those of the parent's client area, so the container follows it.
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            If _host IsNot Nothing Then RemoveHandler _host.ClientSizeChanged, AddressOf HostResized
            _host = Parent
            If _host IsNot Nothing Then AddHandler _host.ClientSizeChanged, AddressOf HostResized
            MyBase.OnParentChanged(e)
        End Sub

        Private Sub HostResized(sender As Object, e As EventArgs)
            Bounds = _host.ClientRectangle
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            If _lastsize.Width > 0 AndAlso _lastsize.Height > 0 Then
                Dim dx = Width - _lastsize.Width, dy = Height - _lastsize.Height
                If dx <> 0 OrElse dy <> 0 Then
                    For Each s In _shapes
                        s.ApplyAnchor(dx, dy)
                    Next
                End If
            End If
            _lastsize = Size
            MyBase.OnResize(e)
        End Sub
    End Class

End Namespace
