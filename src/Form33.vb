''' <summary>
''' Item 6c: like 4c, with four standard deviations and six correlations.
''' </summary>
Public Class Form33
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("6c", "6c. Determine sample size by specifying the power of a test about a double diff. in pop.means, for fixed npsu.")
    End Sub
End Class
