''' <summary>
''' Item 6a: like 4a, with four standard deviations and six correlations.
''' </summary>
Public Class Form31
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("6a", "6a. Determine sample size by specifying the power of a test about a double difference in population means.")
    End Sub
End Class
