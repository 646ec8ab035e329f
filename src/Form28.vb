''' <summary>
''' Item 5c: like 4c, with two standard deviations and their correlation.
''' </summary>
Public Class Form28
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("5c", "5c. Determine sample size by specifying the power of a test about a diff. in pop.means, for fixed npsu.")
    End Sub
End Class
