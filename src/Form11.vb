''' <summary>
''' Shows the current date and time, turns an image of the whole window into a printed page or an
''' image file, and opens other forms from its buttons. Load fills TextBox2 with a timestamp.
''' Button8 refreshes that timestamp, builds a default file name from it and opens the save dialog,
''' and the dialog's FileOk handler captures and saves the window. Button9 starts a print job whose
''' PrintPage handler captures the window the same way and draws it on the page.
''' </summary>
Public Class Form11
    Private Sub Form11_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AutoSize = True
        Dim datecurr As String = DateString
        ' DateString gives "MM-dd-yyyy", and Mid$ counts from 1, so characters 7–10, 1–2 and 4–5
        ' rearrange it into "yyyy-MM-dd".
        datecurr = Mid$(datecurr, 7, 4) + "-" + Mid$(datecurr, 1, 2) + "-" + Mid$(datecurr, 4, 2)
        Dim timecurr As String = TimeString
        ' The time keeps the colons of TimeString ("HH:mm:ss") here because it is only displayed.
        TextBox2.Text = "Date: " + datecurr + ", Time: " + timecurr
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim pageWidth As Integer

        pageWidth = PrintDocument1.DefaultPageSettings.PrintableArea.Width

        Dim pageHeight As Integer

        pageHeight = PrintDocument1.DefaultPageSettings.PrintableArea.Height

        Dim MyBitMap As Bitmap
        Dim Size As Size = Me.Size

        ' The Graphics passed to the Bitmap constructor sets the bitmap's resolution to match the
        ' screen.
        Dim MyGraphics As Graphics = Me.CreateGraphics
        MyBitMap = New Bitmap(Size.Width, Size.Height, _
              MyGraphics)

        ' DrawToBitmap renders the form from its own drawing rather than from the screen, so the
        ' title bar and border appear and overlapping windows do not.
        Me.DrawToBitmap(MyBitMap, _
                  New Rectangle(0, 0, _
                      Size.Width, _
                      Size.Height))

        ' The image is drawn at the page origin at its pixel size in the page's default units, not
        ' scaled to the printable area. No further pages are requested, so the job prints one
        ' page.
        Dim areaToPrint As New Rectangle(0, 0, Size.Width, Size.Height)
        e.Graphics.DrawImage(MyBitMap, areaToPrint)
        MyBitMap.Dispose()
        MyGraphics.Dispose()

        ' Repaints the form and gives it focus again after it has been captured.
        Me.Invalidate()
        Me.Refresh()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim datecurr, timecurr As String
        datecurr = DateString
        datecurr = Mid$(datecurr, 7, 4) + "-" + Mid$(datecurr, 1, 2) + "-" + Mid$(datecurr, 4, 2)
        timecurr = TimeString
        ' Windows file names cannot contain ':', so "HH:mm:ss" becomes "HH-mm-ss".
        timecurr = Mid$(timecurr, 1, 2) + "-" + Mid$(timecurr, 4, 2) + "-" + Mid$(timecurr, 7, 2)
        TextBox2.Text = "Date: " + datecurr + ", Time: " + timecurr
        ' The default name is "Select_Problem" followed by "yyyy-MM-dd-HH-mm-ss".
        SaveFileDialog1.FileName = "Select_Problem" + datecurr + "-" + timecurr
        ' The image format is taken from the chosen file name through ImageFormatOf, not from
        ' which filter entry is selected.
        SaveFileDialog1.Filter = _
                                 "BMP Images|*.bmp|JPG Images|*.jpg|PNG Images|*.png|GIF Images|*.gif"
        ' The result is ignored because saving happens in FileOk, which runs only when the user
        ' confirms a name.
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' This runs while the dialog is still open, but the dialog does not appear in the capture
    ''' because DrawToBitmap draws the form itself.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim MyBitMap As Bitmap
        Dim Size As Size = Me.Size

        Dim MyGraphics As Graphics = Me.CreateGraphics
        MyBitMap = New Bitmap(Size.Width, Size.Height, _
              MyGraphics)

        Me.DrawToBitmap(MyBitMap, _
                  New Rectangle(0, 0, _
                      Size.Width, _
                      Size.Height))
        ' The file is written under the exact name from the dialog, replacing any existing file
        ' with that name.
        MyBitMap.Save(SaveFileDialog1.FileName, ImageFormatOf(SaveFileDialog1.FileName))
        MyBitMap.Dispose()
        MyGraphics.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Show uses the form's default instance, so clicking the button again reuses the open
        ' window, and a new instance is created only after the previous one has been closed.
        Form12.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form13.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form14.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form15.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form16.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Form17.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Form18.Show()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Form19.Show()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Form20.Show()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' From here on, the buttons open forms in the reverse of their own numbering within each
        ' group: Buttons 16–13 open Form21–24, Buttons 22–18 open Form26–30, and Buttons 27–23
        ' open Form31–35.
        Form21.Show()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Form22.Show()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Form23.Show()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Form24.Show()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Form25.Show()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Form26.Show()
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Form27.Show()
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Form28.Show()
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Form29.Show()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Form30.Show()
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Form31.Show()
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Form32.Show()
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Form33.Show()
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Form34.Show()
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Form35.Show()
    End Sub

End Class
