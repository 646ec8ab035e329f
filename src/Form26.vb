''' <summary>
''' Item 5a: like 4a, with sigma1, sigma2 and rho12 as inputs.
''' </summary>
Public Class Form26
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("5a", "5a. Determine sample size by specifying the power of a test about a difference in population means.")
    End Sub
End Class
