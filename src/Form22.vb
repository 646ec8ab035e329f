''' <summary>
''' Item 4b: ProblemForm takes alpha, delta, npsu and m, and reports power.
''' </summary>
Public Class Form22
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("4b", "4b. Determine the power of a test about the value of a population mean, given the sample size.")
    End Sub
End Class
