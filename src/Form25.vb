''' <summary>
''' Item 4e: ProblemForm takes alpha, power, npsu and m, returning the detectable effect.
''' </summary>
Public Class Form25
    Inherits ProblemForm

    Public Sub New()
        MyBase.New("4e", "4e. Determine the min. det. effect for a test about the value of a pop. mean, given the sample size and power.")
    End Sub
End Class
