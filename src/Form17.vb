''' <summary>
''' Item 2c: like 1c, with two standard deviations and their correlation.
''' </summary>
Public Class Form17
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("2c", "2c. Determine sample size by specifying a confidence interval for a difference in means, for fixed npsu.")
    End Sub
End Class
