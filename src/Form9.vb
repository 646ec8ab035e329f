' Shows a date and time stamp, and prints or saves a picture of the whole form. Both outputs
' render the form with DrawToBitmap at its current size. Saving takes two steps: Button8 prepares
' and opens SaveFileDialog1, and the FileOk handler writes the image once the user confirms a
' name.
Option Explicit On

Public Class Form9

    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AutoSize = True
        Dim s As String = DateString()
        ' DateString gives MM-dd-yyyy, so the three Mid slices reorder it to yyyy-MM-dd.
        s = Mid(s, 7, 4) + "-" + Mid(s, 1, 2) + "-" + Mid(s, 4, 2)
        Dim t As String = TimeString()
        TextBox2.Text = "Date: " + s + ", Time: " + t
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' print screen
        PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim objBitmap As Bitmap
        Dim objGraphics As Graphics
        Dim rect As System.Drawing.Rectangle
        Dim pageHeight As Integer
        Dim pageWidth As Integer
        pageWidth = PrintDocument1.DefaultPageSettings.PrintableArea.Width
        pageHeight = PrintDocument1.DefaultPageSettings.PrintableArea.Height
        Dim sz As Drawing.Size = Me.Size
        objGraphics = Me.CreateGraphics
        ' The bitmap matches the form's outer Size, so the capture includes the borders and title
        ' bar.
        objBitmap = New Bitmap(sz.Width, sz.Height, objGraphics)
        Me.DrawToBitmap(objBitmap, New Rectangle(0, 0, sz.Width, sz.Height))
        rect = New System.Drawing.Rectangle(0, 0, sz.Width, sz.Height)
        ' The image is drawn at its pixel size from the page origin and is not scaled to the
        ' printable area.
        e.Graphics.DrawImage(objBitmap, rect)
        objBitmap.Dispose()
        objGraphics.Dispose()
        Me.Invalidate()
        Me.Refresh()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Close()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        'save form
        Dim s As String = DateString()
        s = Mid(s, 7, 4) + "-" + Mid(s, 1, 2) + "-" + Mid(s, 4, 2)
        Dim t As String = TimeString()
        ' TimeString gives HH:mm:ss, and the colons become dashes because Windows file names
        ' cannot contain colons.
        t = Mid(t, 1, 2) + "-" + Mid(t, 4, 2) + "-" + Mid(t, 7, 2)
        TextBox2.Text = "Date: " + s + ", Time: " + t
        SaveFileDialog1.FileName = "Resume_Of_Author" + s + "-" + t
        SaveFileDialog1.Filter = "BMP Images|*.bmp|JPG Images|*.jpg|PNG Images|*.png|GIF Images|*.gif"
        ' The result is not checked here, since the saving happens in the FileOk handler.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim sz As Drawing.Size = Me.Size
        Dim objBitmap As Bitmap
        Dim objGraphics As Graphics
        objGraphics = Me.CreateGraphics
        objBitmap = New Bitmap(sz.Width, sz.Height, objGraphics)
        Me.DrawToBitmap(objBitmap, New Rectangle(0, 0, sz.Width, sz.Height))
        ' ImageFormatOf chooses the format from the extension and falls back to PNG.
        objBitmap.Save(SaveFileDialog1.FileName, ImageFormatOf(SaveFileDialog1.FileName))
        objBitmap.Dispose()
        objGraphics.Dispose()
    End Sub
End Class
