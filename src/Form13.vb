''' <summary>
''' Item 1b: ProblemForm takes conf, npsu and m, and reports the half-width.
''' </summary>
Public Class Form13
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("1b", "1b. Determine confidence interval for population mean, given the sample size.")
    End Sub
End Class
