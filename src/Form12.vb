''' <summary>
''' Item 1a: ProblemForm takes conf, d and m, and computes npsu.
''' </summary>
Public Class Form12
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("1a", "1a. Determine sample size by specifying a confidence interval for a population mean.")
    End Sub
End Class
