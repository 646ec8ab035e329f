<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Parallel runs are turned off for the assembly, so the test classes never share
''' Application.OpenForms at the same time.
''' </summary>
Public Class StartTests
    Implements IDisposable

    Private ReadOnly main As New Form1

    Public Sub New()
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing every form, the menu and documentation windows included, keeps OpenForm's
        ' Single lookups unambiguous in the next test.
        CloseAll()
    End Sub

    <Fact>
    Public Sub Form1LoadsWithDateAndIntroduction()
        Assert.StartsWith("Date: ", main.TextBox2.Text)
        Assert.StartsWith("Introduction.", main.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub StartOpensTheMenuAndStopClosesForm1()
        main.Button1.PerformClick()
        Assert.True(OpenForm(Of Form11)().Visible)
        main.Button2.PerformClick()
        ' A non-modal form that is closed is disposed, which is what this assertion detects.
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub DocumentationOpensFormTwoAndItsButtonTheResume()
        main.Button3.PerformClick()
        Dim documentation As Form2 = OpenForm(Of Form2)()
        Assert.Contains("6a to 6e: a test about a double difference in population means.", documentation.RichTextBox1.Text)
        documentation.Button1.PerformClick()
        Assert.Contains("Program Contact: Jane Doe", OpenForm(Of Form9)().RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub SaveFormWritesThePictureToTheChosenFile()
        ' A fresh GUID name in the temp folder avoids clashes between runs, and the .bmp extension
        ' is what the format check below expects.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".bmp")
        WithModal(Sub() main.Button5.PerformClick(),
                  Sub(dialog)
                      Dim controls As List(Of Control) = AllControls(dialog)
                      ' The dialog's file-name box is found as the ComboBox holding the name Form1
                      ' proposed, then overwritten with path.
                      controls.OfType(Of ComboBox)().First(Function(c) c.Text = main.SaveFileDialog1.FileName).Text = path
                      ' Captions may carry an & mnemonic, so it is stripped before matching.
                      controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                  End Sub)
        Using picture As Image = Image.FromFile(path)
            ' The saved image must have the form's outer size.
            Assert.Equal(main.Size, picture.Size)
            Assert.Equal(Imaging.ImageFormat.Bmp, picture.RawFormat)
        End Using
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub PrintScreenDrawsTheFormOnThePage()
        ' The preview controller renders pages to images instead of a printer, so a page can be
        ' inspected.
        Dim preview As New Printing.PreviewPrintController
        main.PrintDocument1.PrintController = preview
        main.Button4.PerformClick()
        Dim pages() As Printing.PreviewPageInfo = preview.GetPreviewPageInfo()
        Assert.Single(pages)
        Using page As New Bitmap(pages(0).Image)
            ' Inside the form's area the page is not white, and 20 units below the form's height
            ' it is, which shows the image is drawn unscaled from the origin.
            Assert.NotEqual(Color.White.ToArgb(), page.GetPixel(main.Width \ 2, main.Height \ 2).ToArgb())
            Assert.Equal(Color.White.ToArgb(), page.GetPixel(10, main.Height + 20).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub PrintScreenWithDialogPrintsWithTheChosenSettings()
        Dim preview As New Printing.PreviewPrintController
        main.PrintDocument1.PrintController = preview
        WithModal(Sub() main.Button6.PerformClick(),
                  Sub(dialog)
                      Dim controls As List(Of Control) = AllControls(dialog)
                      ' The print dialog is expected to hold exactly one NumericUpDown, the number
                      ' of copies.
                      controls.OfType(Of NumericUpDown)().Single().Value = 2
                      controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                  End Sub)
        ' Copies is a Short, hence the 2S literal.
        Assert.Equal(2S, main.PrintDocument1.PrinterSettings.Copies)
        Assert.Single(preview.GetPreviewPageInfo())
    End Sub

    Private Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        ' Recursion also collects controls nested inside containers, not just the dialog's direct
        ' children.
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(AllControls(child))
        Next
        Return found
    End Function
End Class
