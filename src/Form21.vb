''' <summary>
''' Item 4a: ProblemForm takes alpha, power, delta and m, and computes npsu.
''' </summary>
Public Class Form21
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("4a", "4a. Determine sample size by specifying the power of a test about the value of a population mean.")
    End Sub
End Class
