''' <summary>
''' Item 2b: like 1b, with two standard deviations and their correlation.
''' </summary>
Public Class Form16
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("2b", "2b. Determine confidence interval for a difference in means, given the sample size.")
    End Sub
End Class
