''' <summary>
''' Item 4c: ProblemForm takes alpha, power, delta and npsu, and computes m.
''' </summary>
Public Class Form23
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("4c", "4c. Determine sample size by specifying the power of a test about the value of a population mean, for fixed npsu.")
    End Sub
End Class
