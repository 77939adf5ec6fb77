' Stand-in for the vision library (FVIL.File): saving an image to a file.
' The real library can't be had here; see README.md.

Imports System.Drawing.Imaging
Imports FVIL.Data

Namespace File

    Public Class [Function]

        ' Writes the image in the format its extension names; .raw is the bare pixel bytes.
        Public Shared Sub SaveImageFile(ByVal fileName As String, ByVal image As CFviImage)
            If image Is Nothing Then
                Throw New CFviException(CFviException.ErrNoImage, "SaveImageFile")
            End If

            Dim format As ImageFormat
            Select Case IO.Path.GetExtension(fileName).ToLowerInvariant()
                Case ".bmp", ".dib"
                    format = ImageFormat.Bmp
                Case ".png"
                    format = ImageFormat.Png
                Case ".jpg", ".jpeg"
                    format = ImageFormat.Jpeg
                Case ".tif", ".tiff"
                    format = ImageFormat.Tiff
                Case ".raw"
                    SyncLock image
                        IO.File.WriteAllBytes(fileName, image.Pixels)
                    End SyncLock
                    Return
                Case Else
                    Throw New CFviException(CFviException.ErrUnsupportedFileType, "SaveImageFile")
            End Select

            Using bmp As Bitmap = image.ToBitmap()
                bmp.Save(fileName, format)
            End Using
        End Sub

    End Class

End Namespace
