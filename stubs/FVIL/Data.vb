' Stand-in for the vision library (FVIL.Data): the 8-bit gray image that the board grabs into.
' The real library can't be had here; see README.md.

Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace Data

    Public Class CFviImage

        Friend Width As Integer
        Friend Height As Integer
        ' One byte a pixel, row after row with no padding. Readers and writers lock the image.
        Friend Pixels As Byte() = New Byte() {}

        Friend Sub Resize(ByVal w As Integer, ByVal h As Integer)
            SyncLock Me
                If w <> Width OrElse h <> Height Then
                    Pixels = New Byte(w * h - 1) {}
                    Width = w
                    Height = h
                End If
            End SyncLock
        End Sub

        ' A copy in 24-bit color with red, green and blue all set to the gray level.
        Friend Function ToBitmap() As Bitmap
            SyncLock Me
                Dim bmp As New Bitmap(Width, Height, PixelFormat.Format24bppRgb)
                Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, Width, Height), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb)
                Dim row(data.Stride - 1) As Byte
                For y As Integer = 0 To Height - 1
                    For x As Integer = 0 To Width - 1
                        Dim v As Byte = Pixels(y * Width + x)
                        row(3 * x) = v
                        row(3 * x + 1) = v
                        row(3 * x + 2) = v
                    Next
                    Marshal.Copy(row, 0, IntPtr.Add(data.Scan0, y * data.Stride), data.Stride)
                Next
                bmp.UnlockBits(data)
                Return bmp
            End SyncLock
        End Function

    End Class

    Namespace Pattern

        Public Enum MaskBit
            Mask = 1
        End Enum

    End Namespace

End Namespace
