''' <summary>
''' Main window that shows the current date and time in TextBox2, opens Form11 and Form2, and can
''' capture its own appearance as a bitmap. Button4 prints straight away, while Button6 prints only
''' after the print dialog returns OK. Both routes raise PrintPage, which snapshots the form at that
''' moment. Button5 stamps the date and time into a suggested file name and opens the save dialog.
''' The image is captured and written only in the FileOk handler.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim objForm11 As New Form11
        objForm11.Show()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AutoSize = True
        Dim day, time As String
        day = DateString
        ' DateString is month-day-year, so characters 7–10 (year), 1–2 (month) and 4–5 (day) are
        ' rearranged into year-month-day.
        day = Mid(day, 7, 4) + "-" + Mid(day, 1, 2) + "-" + Mid(day, 4, 2)
        ''time
        time = TimeString
        TextBox2.Text = "Date: " + day + ", Time: " + time
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim objForm2 As New Form2
        objForm2.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Prints without asking, to the printer last chosen in Button6's dialog, else the default.
        PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Declare variables and get print area. 
        Dim pageWidth As Integer = PrintDocument1.DefaultPageSettings.PrintableArea.Width
        Dim pageHeight As Integer = PrintDocument1.DefaultPageSettings.PrintableArea.Height

        ' Create a Bitmap and draw the form into it. 
        Dim formSize As Size = Me.Size
        Dim formGraphics As Graphics = Me.CreateGraphics
        Dim bm As New Bitmap(formSize.Width, formSize.Height, formGraphics)
        ' Copies the whole window at its current size and position-independent, so the page
        ' receives the form at screen pixel scale from the top-left corner.
        Me.DrawToBitmap(bm, New Rectangle(0, 0, formSize.Width, formSize.Height))

        ' Draw the Bitmap on the page. 
        Dim destRect As New Rectangle(0, 0, formSize.Width, formSize.Height)
        e.Graphics.DrawImage(bm, destRect)
        bm.Dispose()
        formGraphics.Dispose()
        Me.Invalidate()
        Me.Refresh()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim day, time As String
        day = DateString
        day = Mid(day, 7, 4) + "-" + Mid(day, 1, 2) + "-" + Mid(day, 4, 2)
        ''time
        time = TimeString
        ' Colons from TimeString become hyphens so the time can appear in a file name.
        time = Mid(time, 1, 2) + "-" + Mid(time, 4, 2) + "-" + Mid(time, 7, 2)
        TextBox2.Text = "Date: " + day + ", Time: " + time

        SaveFileDialog1.FileName = "Introduction" + day + "-" + time
        SaveFileDialog1.Filter =
            "BMP Images|*.bmp|JPG Images|*.jpg|PNG Images|*.png|GIF Images|*.gif"
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim formSize As Size = Me.Size
        Dim formGraphics As Graphics = Me.CreateGraphics
        Dim bm As New Bitmap(formSize.Width, formSize.Height, formGraphics)
        Me.DrawToBitmap(bm, New Rectangle(0, 0, formSize.Width, formSize.Height))
        ' FileOk runs only when the user confirms a name, so cancelling the dialog writes nothing.
        bm.Save(SaveFileDialog1.FileName, ImageFormatOf(SaveFileDialog1.FileName))
        bm.Dispose()
        formGraphics.Dispose()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        ' Any result other than OK, such as Cancel, skips printing.
        If (result = DialogResult.OK) Then
            PrintDocument1.Print()
        End If
    End Sub
End Class
