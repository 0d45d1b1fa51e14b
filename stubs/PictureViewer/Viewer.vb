' Stand-in for the picture viewer control on Form1, which can't be had here: a control that draws
' its image fitted to its size.
Namespace Global.PictureViewer
    Public Enum SizeMode
        Fit
        Normal
    End Enum

    Public Class Viewer
        Inherits System.Windows.Forms.Control

        Private m_image As Image
        Public Property ImageSizeMode() As SizeMode

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Property Image() As Image
            Get
                Return m_image
            End Get
            Set(ByVal value As Image)
                m_image = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If m_image Is Nothing Then Return
            Dim scale As Double = 1
            If ImageSizeMode = SizeMode.Fit Then scale = Math.Min(Width / m_image.Width, Height / m_image.Height)
            Dim w As Integer = CInt(m_image.Width * scale)
            Dim h As Integer = CInt(m_image.Height * scale)
            e.Graphics.DrawImage(m_image, (Width - w) \ 2, (Height - h) \ 2, w, h)
        End Sub
    End Class
End Namespace
