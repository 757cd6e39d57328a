Imports System.Drawing.Imaging
Imports Image2LabelFlashConverter

''' <summary>
''' Each test points the lim_path setting at a fresh temporary folder holding a copy of lim.ini and
''' an empty image folder, so edits never touch the shared files.
''' </summary>
Public Class IndexMakerTests

    ''' <summary>A fresh copy of stubs/IndexMaker, chosen as the Index Maker folder.</summary>
    Private Shared Function CopyIndexMaker() As String
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IndexMaker")
        Dim copy As String = Path.Combine(Path.GetTempPath(), "i2lf-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(copy, "image"))
        File.Copy(Path.Combine(stub, "lim.ini"), Path.Combine(copy, "lim.ini"))
        ' The setting stays changed after the test, which is why every test sets it again first.
        Global.Image2LabelFlashConverter.My.Settings.lim_path = copy
        Return copy
    End Function

    <Fact>
    Public Sub AddTemplateAfterProcessWritesTheSectionAndTheJpeg()
        Dim folder As String = CopyIndexMaker()
        ' Kept to compare with the backup written when the template is added.
        Dim before As String = File.ReadAllText(Path.Combine(folder, "lim.ini"))
        Using form As Form1 = FormTests.ShowForm()
            FormTests.OpenPicture(form, FormTests.SavePicture(Color.Orange, ImageFormat.Jpeg, ".jpg"))
            form.TextBox1.Text = "Orange"
            form.MaskedTextBox1.Text = "11"
            form.MaskedTextBox2.Text = "22"
            form.MaskedTextBox3.Text = "33"
            form.MaskedTextBox4.Text = "44"
            ' Processing comes first, because the template's picture is the processed preview.
            form.Button1.PerformClick()
            form.AddTemplateToToolStripMenuItem.PerformClick()
            Assert.Equal("Template added with success!", form.Label2.Text)
        End Using

        Dim lines As String() = File.ReadAllLines(Path.Combine(folder, "lim.ini"))
        Assert.Contains("LayoutNum=2", lines)
        ' SkipWhile drops everything before [Layout1], and the whole remainder must match, so the
        ' new section is the last in the file.
        Dim section As String() = lines.SkipWhile(Function(l) l <> "[Layout1]").ToArray()
        ' The name is quoted and gains three spaces and [6 min]; MaskedTextBox1 to 4 land in
        ' TitlePosX, TitlePosY, TitleWidth and TitleHeight as 11, 22, 33 and 44.
        Assert.Equal(New String() {
            "[Layout1]",
            "Name=""Orange   [6 min]""",
            Global.Image2LabelFlashConverter.My.Resources.String3,
            "BgImage="".\\image\Orange.jpg""",
            "BaseLength = 1655",
            "TitleWidth = 33",
            "TitleHeight = 44",
            "TitlePosX = 11",
            "TitlePosY = 22",
            "TitleMaxNum = 24",
            "TitleAlign = 2",
            Global.Image2LabelFlashConverter.My.Resources.String5}, section)
        Using jpeg As Image = Image.FromFile(Path.Combine(folder, "image", "Orange.jpg"))
            ' The picture is saved in the image folder, named from TextBox1, at the preview's 1546
            ' by 1546.
            Assert.Equal(New Size(1546, 1546), jpeg.Size)
        End Using
        Assert.Equal(before, File.ReadAllText(Path.Combine(folder, "lim.ini.bak")))
    End Sub

    <Fact>
    Public Sub AddTemplateBeforeProcessLeavesLimIniAlone()
        Dim folder As String = CopyIndexMaker()
        Dim before As String = File.ReadAllText(Path.Combine(folder, "lim.ini"))
        Using form As Form1 = FormTests.ShowForm()
            form.AddTemplateToToolStripMenuItem.PerformClick()
            Assert.Equal("Unable to save image", form.Label2.Text)
        End Using
        ' Without a processed preview, the ini keeps exactly the text it had.
        Assert.Equal(before, File.ReadAllText(Path.Combine(folder, "lim.ini")))
    End Sub

    <Fact>
    Public Sub SelectPathStoresTheFolderOnlyOnOK()
        Dim folder As String = CopyIndexMaker()
        Dim other As String = Path.GetTempPath()
        Using form As Form1 = FormTests.ShowForm()
            ' Cancel leaves the stored path as it was.
            FormTests.AnswerNextDialog(Sub(dialog) FormTests.ClickButton(dialog, "Cancel"))
            form.SelectLabelFlashIndexMakerPathToolStripMenuItem.PerformClick()
            Assert.Equal(folder, Global.Image2LabelFlashConverter.My.Settings.lim_path)

            FormTests.AnswerNextDialog(Sub(dialog)
                                           ' The folder browser can't be typed into, so the choice
                                           ' is set on the dialog component before OK.
                                           form.FolderBrowserDialog1.SelectedPath = other
                                           FormTests.ClickButton(dialog, "OK")
                                       End Sub)
            form.SelectLabelFlashIndexMakerPathToolStripMenuItem.PerformClick()
            Assert.Equal(other, Global.Image2LabelFlashConverter.My.Settings.lim_path)
        End Using
    End Sub

End Class
