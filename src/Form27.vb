''' <summary>
''' Item 5b: like 4b, with two standard deviations and their correlation.
''' </summary>
Public Class Form27
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("5b", "5b. Determine the power of a test about a difference in population means, given the sample size.")
    End Sub
End Class
