''' <summary>
''' Item 6e: like 4e, with four standard deviations and six correlations added.
''' </summary>
Public Class Form35
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("6e", "6e. Determine the min. det. effect for a test about a double difference in pop. means, given the sample size and power.")
    End Sub
End Class
