''' <summary>
''' Item 6b: like 4b, with four standard deviations and six correlations.
''' </summary>
Public Class Form32
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("6b", "6b. Determine the power of a test about a double difference in population means, given the sample size.")
    End Sub
End Class
