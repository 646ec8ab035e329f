''' <summary>
''' Checks the shared numeric routines directly, without opening a form: the normal distribution and
''' its inverse, the table lookups, the determinant and the input validators. Any message box a
''' routine shows is closed and captured by Messages, so a test can count and read the messages
''' without a user present.
''' </summary>
Public Class ModuleTests

    <Fact>
    Public Sub CumnorAndCuminvAreInverse()
        Assert.Equal(0.5, Cumnor(0), 7)
        Assert.Equal(0.975, Cumnor(1.96), 4)
        Assert.Equal(0.025, Cumnor(-1.96), 4)
        Assert.Equal(1.96, Cuminv(0.975), 3)
        Assert.Equal(0.0, Cuminv(0.5), 7)
        ' Beyond about 0.9983 the second polynomial serves; at the limits the result is clamped.
        Assert.Equal(3.0902, Cuminv(0.999), 3)
        Assert.Equal(-6.0, Cuminv(0))
        Assert.Equal(6.0, Cuminv(1))
    End Sub

    <Fact>
    Public Sub TableLookupsInterpolate()
        Dim z, p As Double
        ' ZGivenProb and ProbGivenZ hand back their answer through the second, ByRef argument.
        ZGivenProb(0.96, z)
        Assert.Equal(1.7709, z, 4)
        ProbGivenZ(1.8, p)
        Assert.Equal(0.9623, p, 4)
        ' A z of 7 gives exactly 1.0, so a large z saturates rather than failing.
        ProbGivenZ(7, p)
        Assert.Equal(1.0, p)
        ' z is preset so that the next assertion can show that a probability above 1 leaves it
        ' untouched.
        z = 99
        Assert.Equal({"Error: Probability exceeds 1.0"}, Messages(Sub() ZGivenProb(1.5, z)))
        Assert.Equal(99.0, z)
    End Sub

    <Fact>
    Public Sub DeterminantExchangesColumnsAtAZeroPivot()
        ' No exchange is needed here: 2·3 − 1·4 = 2. In the next case the first pivot is zero, and
        ' the column swap flips the sign to −1.
        Assert.Equal(2.0, Determinant({{2, 1}, {4, 3}}, 2), 10)
        Assert.Equal(-1.0, Determinant({{0, 1}, {1, 0}}, 2), 10)
        Assert.Equal(-6.0, Determinant({{0, 2, 0}, {1, 0, 0}, {0, 0, 3}}, 3), 10)
        ' With no nonzero pivot in the first row, the result is exactly zero.
        Assert.Equal(0.0, Determinant({{0, 0}, {1, 1}}, 2))
    End Sub

    <Fact>
    Public Sub ValidatorsFlagEachBadValueWithAMessage()
        Dim DataError As Byte = 0
        Dim det As Double
        ' Only the −1 is flagged. DataError is only ever set, so it is reset by hand before each
        ' later check.
        Assert.Single(Messages(Sub() ValidatePositive({"m", "npsu"}, {10, -1}, DataError)))
        Assert.Equal(1, DataError)
        DataError = 0
        Assert.Equal(2, Messages(Sub() ValidateZeroToOne({"conf", "icc"}, {1.5, -0.1}, DataError)).Count)
        Assert.Equal(1, DataError)
        DataError = 0
        ' The bounds 0 and 1 pass, and ValidatePositive accepts 0 as well, so DataError stays 0.
        Assert.Empty(Messages(Sub() ValidateZeroToOne({"conf", "icc"}, {0, 1}, DataError)))
        Assert.Empty(Messages(Sub() ValidatePositive({"m"}, {0}, DataError)))
        Assert.Equal(0, DataError)
        ' A 4×4 matrix with 1 on the diagonal and r = −0.5 elsewhere has det = (1 − r)³(1 + 3r) =
        ' 3.375 × (−0.5) = −1.6875, which is returned through det.
        Dim texts As List(Of String) = Messages(Sub() ValidateCorrelationMatrix(-0.5, -0.5, -0.5, -0.5, -0.5, -0.5, DataError, det))
        Assert.StartsWith("Determinant of correlation matrix is not positive definite.", texts.Single())
        Assert.Equal(-1.6875, det, 10)
        Assert.Equal(1, DataError)
        DataError = 0
        ' An empty string is not numeric; the valid "10" for m adds no message.
        texts = Messages(Sub() ValidateNumeric({"sigma", "m"}, {"", "10"}, DataError))
        Assert.Equal({"Invalid data; value must be a number; variable name = sigma; processing of the form will be terminated.  Enter valid value."}, texts)
        Assert.Equal(1, DataError)
    End Sub
End Class
