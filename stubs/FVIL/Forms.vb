' Stand-in for the vision library's image view control (FVIL.Forms): a plain renderer that paints
' the image at the display's magnification, with scroll bars, and the A-scope line over it.
' The real library can't be had here; see README.md.

Imports System.Drawing.Drawing2D
Imports FVIL.Data
Imports FVIL.GDI

Namespace Forms

    Public Enum FocusMode
        None = 0
    End Enum

    Public Class CFviImageView
        Inherits ScrollableControl

        Private m_image As CFviImage

        Public Property Display As New CFviDisplay
        Public Property EnableMouseGrip As Boolean
        Public Property FocusMode As FocusMode

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        ' Nothing leaves the view blank.
        Public Property Image As CFviImage
            Get
                Return m_image
            End Get
            Set(ByVal value As CFviImage)
                m_image = value
                Invalidate()
            End Set
        End Property

        ' Scroll bars show where the zoomed image is larger than the view.
        Public Property EnableScrollBar As Boolean
            Get
                Return AutoScroll
            End Get
            Set(ByVal value As Boolean)
                AutoScroll = value
            End Set
        End Property

        ' Sets the magnification at which the whole image fits the view.
        Public Sub FitImageSize()
            If m_image IsNot Nothing AndAlso m_image.Width > 0 AndAlso m_image.Height > 0 Then
                Display.Magnification = Math.Min(Width / m_image.Width, Height / m_image.Height)
            End If
        End Sub

        Public Overrides Sub Refresh()
            If m_image IsNot Nothing Then
                AutoScrollMinSize = New Size(CInt(Math.Floor(m_image.Width * Display.Magnification)), CInt(Math.Floor(m_image.Height * Display.Magnification)))
            End If
            MyBase.Refresh()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If m_image Is Nothing OrElse m_image.Width = 0 OrElse m_image.Height = 0 Then
                Return
            End If

            Dim g As Graphics = e.Graphics
            Dim mag As Single = CSng(Display.Magnification)
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            g.ScaleTransform(mag, mag)
            g.InterpolationMode = InterpolationMode.NearestNeighbor
            g.PixelOffsetMode = PixelOffsetMode.Half
            Using bmp As Bitmap = m_image.ToBitmap()
                g.DrawImage(bmp, 0, 0, bmp.Width, bmp.Height)
            End Using

            ' The A-scope: the gray levels of the middle row, 255 at the image's top edge and 0 at
            ' its bottom.
            If Display.OverlayAscope.Enable AndAlso Display.OverlayAscope.Active AndAlso m_image.Width > 1 Then
                Dim points(m_image.Width - 1) As PointF
                SyncLock m_image
                    Dim row As Integer = (m_image.Height \ 2) * m_image.Width
                    For x As Integer = 0 To m_image.Width - 1
                        points(x) = New PointF(x, CSng((255 - m_image.Pixels(row + x)) * m_image.Height / 255.0))
                    Next
                End SyncLock
                Using pen As New Pen(Color.Yellow, 0)
                    g.DrawLines(pen, points)
                End Using
            End If
        End Sub

    End Class

End Namespace
