' Loads a picture, turns it into a square grayscale disc-label preview, and adds it as a new
' layout to a lim.ini file in a user-chosen folder. Opening a file fills immagine, and the process
' button builds resultimg from it and draws guide shapes on a separate preview bitmap. The
' add-template command saves resultimg as a JPEG and rewrites lim.ini with a new layout section.
' That section uses the title box values tx, ty, twidth and theight, which the process button
' reads, so processing must come first.
Imports System.IO
Imports System.Drawing.Imaging

Public Class Form1

    Const altezza As Integer = 1546
    Const larghezza As Integer = 1546
    Dim immagine As Image
    ''' <summary>
    ''' Filtered image without the drawn guides; it is the image saved as the template background.
    ''' </summary>
    Dim resultimg As Image

    ''' <summary>
    ''' Title box as typed by the user and unscaled; it is written to the ini file as is, while the
    ''' preview draws it scaled.
    ''' </summary>
    Dim tx, ty, twidth, theight As Integer

    ''' <summary>
    ''' Only OutOfMemoryException, which GDI+ raises for unreadable image data, and a missing file
    ''' are caught; the old image stays shown in either case.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            Try
                immagine = Image.FromFile(OpenFileDialog1.FileName)

            Catch ex As OutOfMemoryException
                Label2.Text = ex.Message
                Exit Sub
            Catch ex As FileNotFoundException
                Label2.Text = ex.Message
                Exit Sub
            End Try
            PictureBox1.Image = immagine
            Label2.Text = "Image loaded!"
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If immagine Is Nothing Then Exit Sub
        Label2.Text = "Working..."
        Cursor.Current = Cursors.WaitCursor
        Me.Refresh()

        Dim grayScale_filter As AForge.Imaging.Filters.IFilter = New AForge.Imaging.Filters.GrayscaleBT709
        Dim invert_filter As AForge.Imaging.Filters.IFilter = New AForge.Imaging.Filters.Invert
        Dim resize_filter As AForge.Imaging.Filters.IFilter = New AForge.Imaging.Filters.ResizeBicubic(larghezza, altezza)
        Dim thresh_filter As AForge.Imaging.Filters.Threshold = New AForge.Imaging.Filters.Threshold(Convert.ToByte(NumericUpDown2.Value))

        ' The filters take no indexed colours, such as a GIF's, so the picture goes in as 24-bit RGB.
        resultimg = resize_filter.Apply(AForge.Imaging.Image.Clone(immagine, PixelFormat.Format24bppRgb))

        ' Inversion runs before grayscale, so it still works on the 24-bit colour data.
        If CheckBox2.Checked Then resultimg = invert_filter.Apply(resultimg)
        resultimg = grayScale_filter.Apply(resultimg)
        ' Threshold comes after grayscale because it needs the single-channel 8-bit image that
        ' grayscale produces.
        If CheckBox4.Checked Then thresh_filter.ApplyInPlace(resultimg)


        ' Graphics.FromImage cannot draw on an indexed format such as the grayscale output, so the
        ' guides go on a new non-indexed copy.
        Dim result As New Bitmap(resultimg)

        Dim gr As Graphics = Graphics.FromImage(result)
        Dim penblue As New Pen(Color.Blue, 2)

        Dim h As Integer = result.Size.Height
        Dim w As Integer = result.Size.Width

        ' Subtracting the pen width keeps the 2-pixel outer circle inside the bitmap.
        gr.DrawEllipse(penblue, 0, 0, w - penblue.Width, h - penblue.Width)

        Dim rad As Integer = 660
        ' The image is square, so (w - rad) \ 2 centres both axes: (1546 - 660) \ 2 = 443.
        gr.FillEllipse(System.Drawing.Brushes.Black, (w - rad) \ 2, (w - rad) \ 2, rad, rad)
        gr.DrawEllipse(penblue, (w - rad) \ 2, (w - rad) \ 2, rad, rad)
        Dim rapporto As Decimal = 0.93

        ' Val gives 0 for empty or non-numeric text, so a blank field places the box at 0 or gives
        ' it no size.
        tx = Val(MaskedTextBox1.Text)
        ty = Val(MaskedTextBox2.Text)
        twidth = Val(MaskedTextBox3.Text)
        theight = Val(MaskedTextBox4.Text)
        ' The preview draws the box scaled: tx = 100 is drawn at x = 93.
        gr.FillRectangle(System.Drawing.Brushes.White, tx * rapporto, ty * rapporto, twidth * rapporto, theight * rapporto)
        gr.DrawRectangle(penblue, tx * rapporto, ty * rapporto, twidth * rapporto, theight * rapporto)

        gr.Dispose()
        penblue.Dispose()

        ' The previous preview is released; the loaded picture is kept for Reload original.
        If PictureBox1.Image IsNot immagine Then PictureBox1.Image.Dispose()
        PictureBox1.Image = result
        Cursor.Current = Cursors.Default
        Label2.Text = "Done!"

    End Sub

    ''' <summary>
    ''' Returns the first installed encoder whose MIME type matches, or Nothing if none does.
    ''' </summary>
    Private Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then
                Return encoders(j)
            End If
        Next j
        Return Nothing
    End Function

    Private Sub ReloadOriginalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadOriginalToolStripMenuItem.Click
        PictureBox1.Image = immagine
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.ProductName & " - " & My.Application.Info.Version.ToString & " " & My.Application.Info.Copyright
    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' Returns True only when the user confirms a folder, which is then stored in the lim_path
    ''' setting.
    ''' </summary>
    Private Function getlimpath() As Boolean
        Dim result As DialogResult
        Dim ret As Boolean = False

        FolderBrowserDialog1.SelectedPath = My.Settings.lim_path
        result = FolderBrowserDialog1.ShowDialog()
        If (result).Equals(DialogResult.OK) Then
            My.Settings.lim_path = FolderBrowserDialog1.SelectedPath
            ret = True
        End If
        Return ret
    End Function
    
    Private Sub AddTemplateToToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTemplateToToolStripMenuItem.Click
        ' Keeps asking until the chosen folder holds lim.ini; cancelling the dialog aborts the
        ' command.
        While (Not My.Computer.FileSystem.FileExists(My.Settings.lim_path + "\lim.ini"))
            MsgBox("Select Labelflash Index Maker path before proceding")
            If (Not getlimpath()) Then Exit Sub
        End While

        Dim layout_num As Integer
        Dim myEncoder As System.Drawing.Imaging.Encoder
        Dim myImageCodecInfo As ImageCodecInfo
        Dim myEncoderParameters As EncoderParameters

        ' Save the bitmap as a JPG file with the selected quality level.
        myImageCodecInfo = GetEncoderInfo("image/jpeg")
        myEncoder = System.Drawing.Imaging.Encoder.Quality
        myEncoderParameters = New EncoderParameters(1)
        myEncoderParameters.Param(0) = _
            New EncoderParameter(myEncoder, Convert.ToInt64(NumericUpDown1.Value))
        Try
            ' The file goes in the folder's image subfolder, which matches the BgImage path
            ' written below. If the image was never processed, resultimg is Nothing, and that
            ' failure also ends here.
            resultimg.Save(Path.Combine(My.Settings.lim_path, "image", TextBox1.Text & ".jpg"), myImageCodecInfo, myEncoderParameters)
        Catch ex As Exception
            Label2.Text = "Unable to save image"
            Exit Sub
        End Try

        Dim file As System.IO.StreamReader
        Dim outfile As System.IO.StreamWriter
        file = New System.IO.StreamReader(My.Settings.lim_path & "\lim.ini")
        ' The new content is written to a side file, so lim.ini is left untouched until the final
        ' move.
        outfile = New System.IO.StreamWriter(My.Settings.lim_path & "\lim.ini.new")

        ' The loop runs until ReadLine gives Nothing, so the last line is checked too.
        Dim line As String = file.ReadLine()
        While (line IsNot Nothing)
            If line.StartsWith("LayoutNum=") Then
                ' The old count becomes the new layout's index, and the file stores it plus one:
                ' LayoutNum=5 becomes LayoutNum=6 with a new [Layout5]. With no LayoutNum line,
                ' the index stays 0.
                layout_num = Convert.ToInt32(line.Substring(line.IndexOf("=") + 1))
                line = "LayoutNum=" & (layout_num + 1).ToString
            End If
            outfile.WriteLine(line)
            line = file.ReadLine()
        End While
        file.Close()

        outfile.WriteLine(line)
        outfile.WriteLine(vbCrLf)

        outfile.WriteLine("[Layout" & layout_num.ToString & "]")
        outfile.WriteLine("Name=" & """" & TextBox1.Text & "   [6 min]" & """")
        outfile.WriteLine(My.Resources.String3) 'string3
        outfile.WriteLine("BgImage=" & """" & ".\\image\" & TextBox1.Text & ".jpg" & """")
        outfile.WriteLine("BaseLength = 1655")

        outfile.WriteLine("TitleWidth = " & twidth)
        outfile.WriteLine("TitleHeight = " & theight)
        outfile.WriteLine("TitlePosX = " & tx)
        outfile.WriteLine("TitlePosY = " & ty)
        outfile.WriteLine("TitleMaxNum = 24")
        outfile.WriteLine("TitleAlign = 2")

        outfile.WriteLine(My.Resources.String5) 'string5

        outfile.Close()

        ' A backup copy is made before the rewritten file replaces lim.ini, and both operations
        ' overwrite existing files.
        My.Computer.FileSystem.CopyFile(My.Settings.lim_path & "\lim.ini", My.Settings.lim_path & "\lim.ini.bak", True)
        My.Computer.FileSystem.MoveFile(My.Settings.lim_path & "\lim.ini.new", My.Settings.lim_path & "\lim.ini", True)
        Label2.Text = "Template added with success!"
    End Sub

    Private Sub SelectLabelFlashIndexMakerPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectLabelFlashIndexMakerPathToolStripMenuItem.Click
        getlimpath()
    End Sub
End Class
