''' <summary>
''' Item 1c: ProblemForm takes conf, d and npsu, and computes m.
''' </summary>
Public Class Form14
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("1c", "1c. Determine sample size by specifying a confidence interval for a population mean, for fxed npsu.")
    End Sub
End Class
