''' <summary>
''' Item 4d: ProblemForm tabulates power at eleven effects from zero to deltamax.
''' </summary>
Public Class Form24
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("4d", "4d. Determine the power function of a test about the value of a population mean, given the sample size.")
    End Sub
End Class
