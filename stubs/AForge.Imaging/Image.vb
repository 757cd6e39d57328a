' Stand-in for AForge.Imaging.Image (no package registry here serves AForge.Imaging). Only the
' member Form1 calls, written from that call.
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace AForge.Imaging

    Public NotInheritable Class Image

        ''' <summary>Returns a new image with the source's pixels in the given pixel format.</summary>
        Public Shared Function Clone(ByVal source As Bitmap, ByVal format As PixelFormat) As Bitmap
            Dim result As New Bitmap(source.Width, source.Height, format)
            Using gr As Graphics = Graphics.FromImage(result)
                gr.DrawImage(source, 0, 0, source.Width, source.Height)
            End Using
            Return result
        End Function

    End Class

End Namespace
