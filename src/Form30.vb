''' <summary>
''' Item 5e: like 4e, with two standard deviations and their correlation.
''' </summary>
Public Class Form30
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("5e", "5e. Determine the min. det. effect for a test about a difference in pop. means, given the sample size and power.")
    End Sub
End Class
