''' <summary>
''' Item 2a: like 1a, with sigma1, sigma2 and rho12 as inputs.
''' </summary>
Public Class Form15
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("2a", "2a. Determine sample size by specifying a confidence interval for a difference in means.")
    End Sub
End Class
