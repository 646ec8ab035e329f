''' <summary>
''' Item 6d: like 4d, with four standard deviations and six correlations.
''' </summary>
Public Class Form34
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("6d", "6d. Determine the power function of a test about a double difference in population means, given the sample size.")
    End Sub
End Class
