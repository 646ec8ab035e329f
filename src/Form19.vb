''' <summary>
''' Item 3b: like 1b, with four standard deviations and six correlations.
''' </summary>
Public Class Form19
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("3b", "3b. Determine confidence interval for a double difference in means, given the sample size.")
    End Sub
End Class
