''' <summary>
''' Item 3a: like 1a, with four standard deviations and six correlations.
''' </summary>
Public Class Form18
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("3a", "3a. Determine sample size by specifing a confidence interval for a double difference in means.")
    End Sub
End Class
