''' <summary>
''' Item 3c: like 1c, with four standard deviations and six correlations.
''' </summary>
Public Class Form20
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("3c", "3c. Determine sample size by specifying a confidence interval for a double difference in means, for fixed npsu.")
    End Sub
End Class
