''' <summary>
''' Item 5d: like 4d, with two standard deviations and their correlation.
''' </summary>
Public Class Form29
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("5d", "5d. Determine the power function of a test about a difference in population means, given the sample size.")
    End Sub
End Class
