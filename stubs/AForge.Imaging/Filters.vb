' Stand-in for the AForge.Imaging filters that Form1 uses (no package registry here serves
' AForge.Imaging). Only the members Form1 calls, written from those calls.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace AForge.Imaging.Filters

    Public Interface IFilter
        ''' <summary>Returns a new image; the source is left as it is.</summary>
        Function Apply(ByVal image As Bitmap) As Bitmap
    End Interface

    Public Class ResizeBicubic
        Implements IFilter

        Private ReadOnly newWidth, newHeight As Integer

        Public Sub New(ByVal newWidth As Integer, ByVal newHeight As Integer)
            Me.newWidth = newWidth
            Me.newHeight = newHeight
        End Sub

        ''' <summary>Takes 24-bit RGB images only (the library also takes 8-bit grayscale, which Form1 never hands it).</summary>
        Public Function Apply(ByVal image As Bitmap) As Bitmap Implements IFilter.Apply
            If image.PixelFormat <> PixelFormat.Format24bppRgb Then Throw New ArgumentException("Unsupported pixel format of the source image.")
            Dim result As New Bitmap(newWidth, newHeight, PixelFormat.Format32bppArgb)
            Using gr As Graphics = Graphics.FromImage(result)
                gr.InterpolationMode = InterpolationMode.HighQualityBicubic
                gr.PixelOffsetMode = PixelOffsetMode.HighQuality
                gr.DrawImage(image, 0, 0, newWidth, newHeight)
            End Using
            Return result
        End Function
    End Class

    Public Class Invert
        Implements IFilter

        Public Function Apply(ByVal image As Bitmap) As Bitmap Implements IFilter.Apply
            Dim result As Bitmap = image.Clone(New Rectangle(0, 0, image.Width, image.Height), PixelFormat.Format32bppArgb)
            Dim data As BitmapData = result.LockBits(New Rectangle(0, 0, result.Width, result.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
            Dim pixels(data.Stride * data.Height - 1) As Byte
            Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
            ' Bytes run blue, green, red, alpha: the alpha byte keeps its value.
            For i As Integer = 0 To pixels.Length - 1
                If i Mod 4 <> 3 Then pixels(i) = CByte(255 - pixels(i))
            Next
            Marshal.Copy(pixels, 0, data.Scan0, pixels.Length)
            result.UnlockBits(data)
            Return result
        End Function
    End Class

    Public Class GrayscaleBT709
        Implements IFilter

        ''' <summary>Returns an 8-bit indexed image whose palette entry i is the gray (i, i, i).</summary>
        Public Function Apply(ByVal image As Bitmap) As Bitmap Implements IFilter.Apply
            Dim w As Integer = image.Width
            Dim h As Integer = image.Height
            Dim source As Bitmap = image.Clone(New Rectangle(0, 0, w, h), PixelFormat.Format32bppArgb)
            Dim sourceData As BitmapData = source.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
            Dim argb(sourceData.Stride * h - 1) As Byte
            Marshal.Copy(sourceData.Scan0, argb, 0, argb.Length)
            source.UnlockBits(sourceData)
            source.Dispose()

            Dim result As New Bitmap(w, h, PixelFormat.Format8bppIndexed)
            Dim palette As ColorPalette = result.Palette
            For i As Integer = 0 To palette.Entries.Length - 1
                palette.Entries(i) = Color.FromArgb(i, i, i)
            Next
            result.Palette = palette

            Dim data As BitmapData = result.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.WriteOnly, PixelFormat.Format8bppIndexed)
            Dim gray(data.Stride * h - 1) As Byte
            For y As Integer = 0 To h - 1
                For x As Integer = 0 To w - 1
                    Dim p As Integer = y * sourceData.Stride + x * 4
                    ' BT.709 luma weights for red, green and blue.
                    gray(y * data.Stride + x) = CByte(0.2126 * argb(p + 2) + 0.7152 * argb(p + 1) + 0.0722 * argb(p))
                Next
            Next
            Marshal.Copy(gray, 0, data.Scan0, gray.Length)
            result.UnlockBits(data)
            Return result
        End Function
    End Class

    Public Class Threshold

        Private ReadOnly thresholdValue As Byte

        Public Sub New(ByVal threshold As Byte)
            thresholdValue = threshold
        End Sub

        ''' <summary>Takes an 8-bit grayscale image: values at or above the threshold become 255, the rest 0.</summary>
        Public Sub ApplyInPlace(ByVal image As Bitmap)
            Dim data As BitmapData = image.LockBits(New Rectangle(0, 0, image.Width, image.Height), ImageLockMode.ReadWrite, PixelFormat.Format8bppIndexed)
            Dim pixels(data.Stride * data.Height - 1) As Byte
            Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
            For i As Integer = 0 To pixels.Length - 1
                pixels(i) = If(pixels(i) >= thresholdValue, CByte(255), CByte(0))
            Next
            Marshal.Copy(pixels, 0, data.Scan0, pixels.Length)
            image.UnlockBits(data)
        End Sub
    End Class

End Namespace
