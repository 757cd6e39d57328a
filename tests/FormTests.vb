Imports System.Drawing.Imaging
Imports System.Linq
Imports Image2LabelFlashConverter

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These helpers are shared with IndexMakerTests; AnswerNextDialog takes the last open form, so the
''' tests must run one at a time.
''' </summary>
Public Class FormTests

    ''' <summary>Shows Form1 as the program does, which runs Form1_Load.</summary>
    Friend Shared Function ShowForm() As Form1
        Dim form As New Form1()
        form.Show()
        ' Pumps queued window messages so the form has finished showing before a test reads its
        ' controls.
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Once the next dialog is open, hands its form to answer.</summary>
    Friend Shared Sub AnswerNextDialog(ByVal answer As Action(Of Form))
        ' A message-loop timer is needed because a click that opens a modal dialog doesn't return
        ' until the dialog closes. The dialog's own loop keeps raising Tick every 200 ms.
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().Last()
                                   ' While the newest open form is still Form1, the dialog isn't
                                   ' up yet, so the next tick tries again.
                                   If TypeOf dialog Is Form1 Then Exit Sub
                                   ' Stopping the timer before answering makes the answer run
                                   ' once, even if it takes longer than a tick.
                                   timer.Dispose()
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub

    Friend Shared Sub ClickButton(ByVal dialog As Form, ByVal text As String)
        ' Only the dialog's direct child buttons are searched, by exact caption; First throws if
        ' none matches.
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>File ▸ Open, typing the path into the dialog's file name box.</summary>
    Friend Shared Sub OpenPicture(ByVal form As Form1, ByVal path As String)
        AnswerNextDialog(Sub(dialog)
                             ' The exact-type check skips ComboBox subclasses, and the filter box,
                             ' whose text begins with Image Files, is passed over, leaving the
                             ' file name box.
                             Dim fileName As Control = dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Text.StartsWith("Image Files"))
                             fileName.Text = path
                             ClickButton(dialog, "Open")
                         End Sub)
        ' The answer is scheduled first, because this click blocks while the dialog is open.
        form.OpenToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Writes a picture of one colour and returns its path.</summary>
    Friend Shared Function SavePicture(ByVal colour As Color, ByVal format As ImageFormat, ByVal extension As String) As String
        ' A GUID in the name keeps every written picture apart, so tests never read each other's
        ' files.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "i2lf-" & Guid.NewGuid().ToString("N") & extension)
        Using picture As New Bitmap(300, 200)
            Using gr As Graphics = Graphics.FromImage(picture)
                gr.Clear(colour)
            End Using
            picture.Save(path, format)
        End Using
        Return path
    End Function

    <Fact>
    Public Sub TitleBarNamesProductVersionAndCopyright()
        Using form As Form1 = ShowForm()
            Assert.Equal("Image2LabelFlashConverter - 1.0.0.0 Copyright © 2026", form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenLoadsAPictureAndReportsAnUnreadableOne()
        Using form As Form1 = ShowForm()
            OpenPicture(form, SavePicture(Color.Red, ImageFormat.Bmp, ".bmp"))
            Assert.Equal("Image loaded!", form.Label2.Text)
            Assert.Equal(New Size(300, 200), form.PictureBox1.Image.Size)

            ' A .jpg name over text content makes loading fail; the test only requires a non-empty
            ' message other than the success one.
            Dim unreadable As String = IO.Path.Combine(IO.Path.GetTempPath(), "i2lf-unreadable.jpg")
            IO.File.WriteAllText(unreadable, "not a picture")
            OpenPicture(form, unreadable)
            Assert.NotEqual("Image loaded!", form.Label2.Text)
            Assert.NotEqual("", form.Label2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ProcessMakesTheGrayPreviewWithInvertAndThreshold()
        Using form As Form1 = ShowForm()
            OpenPicture(form, SavePicture(Color.FromArgb(200, 100, 50), ImageFormat.Jpeg, ".jpg"))
            form.CheckBox2.Checked = False
            form.CheckBox4.Checked = False
            form.Button1.PerformClick()
            Dim preview As Bitmap = form.PictureBox1.Image
            Assert.Equal("Done!", form.Label2.Text)
            ' The preview comes out 1546 by 1546 from a 300 by 200 source.
            Assert.Equal(New Size(1546, 1546), preview.Size)
            ' BT.709 gray of (200, 100, 50) is 118; the hole in the middle is black.
            Assert.InRange(preview.GetPixel(773, 200).R, 114, 122)
            ' 0.2126×200 + 0.7152×100 + 0.0722×50 = 117.65; the range allows for JPEG error, and
            ' equal red and blue show the pixel is gray.
            Assert.Equal(preview.GetPixel(773, 200).R, preview.GetPixel(773, 200).B)
            ' 773 is half of 1546, the preview's centre.
            Assert.Equal(Color.Black.ToArgb(), preview.GetPixel(773, 773).ToArgb())

            ' Inverted, (55, 155, 205) is gray 137: at or above 128 it turns white.
            form.CheckBox2.Checked = True
            form.CheckBox4.Checked = True
            form.Button1.PerformClick()
            Assert.Equal(Color.White.ToArgb(), DirectCast(form.PictureBox1.Image, Bitmap).GetPixel(773, 200).ToArgb())
            ' Both boxes are cleared again so the following runs give plain gray.
            form.CheckBox2.Checked = False
            form.CheckBox4.Checked = False

            ' An emptied title box counts as 0.
            form.MaskedTextBox3.Text = ""
            form.Button1.PerformClick()
            Assert.Equal("Done!", form.Label2.Text)
            form.MaskedTextBox3.Text = "700"

            ' A GIF's colours are indexed: orange comes out gray, about 170.
            OpenPicture(form, SavePicture(Color.Orange, ImageFormat.Gif, ".gif"))
            form.Button1.PerformClick()
            ' Orange is (255, 165, 0): 0.2126×255 + 0.7152×165 = 172.2, and the range leaves room
            ' for the GIF palette.
            Assert.InRange(DirectCast(form.PictureBox1.Image, Bitmap).GetPixel(773, 200).R, 160, 176)
        End Using
    End Sub

    <Fact>
    Public Sub ProcessWithoutAPictureDoesNothing()
        Using form As Form1 = ShowForm()
            form.Button1.PerformClick()
            ' With no picture loaded, the status keeps its starting value and no preview appears.
            Assert.Equal("Idle", form.Label2.Text)
            Assert.Null(form.PictureBox1.Image)
        End Using
    End Sub

    <Fact>
    Public Sub ReloadOriginalPutsTheLoadedPictureBack()
        Using form As Form1 = ShowForm()
            OpenPicture(form, SavePicture(Color.Green, ImageFormat.Jpeg, ".jpg"))
            Dim original As Image = form.PictureBox1.Image
            form.Button1.PerformClick()
            Assert.NotSame(original, form.PictureBox1.Image)
            form.ReloadOriginalToolStripMenuItem.PerformClick()
            ' Same, not just equal: the image object kept at load is the one put back.
            Assert.Same(original, form.PictureBox1.Image)
        End Using
    End Sub

    <Fact>
    Public Sub InfoShowsTheAboutBox()
        Using form As Form1 = ShowForm()
            form.InfoToolStripMenuItem.PerformClick()
            ' The click returns with the box still open, so it is shown modelessly; DoEvents lets
            ' it load, and Single fails unless exactly one is open.
            Application.DoEvents()
            Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()
            Assert.Equal("Image2LabelFlashConverter", about.LabelProductName.Text)
            Assert.Contains("1.0.0.0", about.LabelVersion.Text)
            about.OKButton.PerformClick()
            Application.DoEvents()
            Assert.Empty(Application.OpenForms.OfType(Of AboutBox1)())
        End Using
    End Sub

End Class
