Option Explicit On

Imports System.Math

''' <summary>
''' Validators here only ever set DataError to 1 and never back to 0, so callers must clear it
''' before checking a form.
''' </summary>
Public Module Module1SampleSize

    Public Pi As Double = 3.141592653589793
    ''' <summary>
    ''' RootPi is the square root of Pi to ten significant digits; in this module only
    ''' CuminvOBSOLETE reads it.
    ''' </summary>
    Public RootPi As Double = 1.772453851

    ''' <summary>
    ''' Determinant of the top-left Norder by Norder block by Gaussian elimination. Matrix is passed
    ''' ByRef and is overwritten by the elimination, so pass a copy if the values are needed
    ''' afterwards. Norder 0 returns 1. Example: {{2,1},{4,3}} gives pivots 2 and 1, so 2.
    ''' </summary>
    Public Function Determinant(ByRef Matrix(,) As Double, ByVal Norder As Integer) As Double
        ' Begin: VB program to compute determinant of square matrix.
        ' Original Fortran srouce from matrix computations literature
        ' Converted to Visual Basic 9/19/2018 .
        Dim DeterminantValue, e As Double
        Dim i, j, k, l As Integer
        Dim PivotFound As Boolean
        DeterminantValue = 1.0#
        For k = 0 To Norder - 1
            ' A zero pivot starts a column search along row k; the first non-zero entry's column is
            ' exchanged with column k, and the routine returns 0 when every entry through the last
            ' column is zero.
            If Matrix(k, k) = 0.0 Then
                l = k
                Do
                    PivotFound = True
                    If Matrix(k, l) = 0.0 Then
                        If l = Norder - 1 Then
                            DeterminantValue = 0.0
                            Return DeterminantValue
                        Else
                            PivotFound = False
                            l = l + 1
                        End If
                    End If
                    If Matrix(k, l) <> 0.0 Then
                        ' Exchanging two columns flips the determinant's sign, hence the negation
                        ' below. Only rows k onward are swapped because rows above k no longer
                        ' feed the product of pivots.
                        For j = k To Norder - 1
                            e = Matrix(j, l)
                            Matrix(j, l) = Matrix(j, k)
                            Matrix(j, k) = e
                        Next j
                        DeterminantValue = -DeterminantValue
                        PivotFound = True
                    End If
                Loop Until PivotFound
            End If
            ' The result is the product of the diagonal pivots, carrying the sign from any column
            ' exchanges.
            DeterminantValue = DeterminantValue * Matrix(k, k)
            ' Skipped for the last pivot, which has no rows or columns after it.
            If (k - Norder + 1) < 0 Then
                i = k + 1
                For j = i To Norder - 1
                    For l = i To Norder - 1
                        ' Only the block below and right of the pivot is updated. Column k under
                        ' the pivot is read as the multiplier and never cleared, which does not
                        ' matter because later steps read only indices past k.
                        Matrix(j, l) = Matrix(j, l) - Matrix(j, k) * Matrix(k, l) / Matrix(k, k)
                    Next l
                Next j
            End If
        Next k
        Return DeterminantValue
    End Function

    ''' <summary>
    ''' The symmetric 4 by 4 correlation matrix of groups 1 to 4, with ones on the diagonal.
    ''' </summary>
    Public Function CorrelationMatrix(ByVal rho12 As Double, ByVal rho13 As Double, ByVal rho14 As Double, ByVal rho23 As Double, _
                                      ByVal rho24 As Double, ByVal rho34 As Double) As Double(,)
        Return {{1, rho12, rho13, rho14}, {rho12, 1, rho23, rho24}, {rho13, rho23, 1, rho34}, {rho14, rho24, rho34, 1}}
    End Function

    ''' <summary>
    ''' Builds the symmetric 4 by 4 correlation matrix with ones on the diagonal and flags DataError
    ''' when its determinant is zero or negative; det is returned either way. Example: all six rhos
    ''' at -0.5 give 1.5^3 times -0.5 = -1.6875, which is rejected; all at 0 give 1.
    ''' </summary>
    Public Sub ValidateCorrelationMatrix(ByVal rho12 As Double, ByVal rho13 As Double, ByVal rho14 As Double, ByVal rho23 As Double, _
                                                                     ByVal rho24 As Double, ByVal rho34 As Double, ByRef DataError As Byte, ByRef det As Double)
        Dim CorrelMatrix(,) As Double = CorrelationMatrix(rho12, rho13, rho14, rho23, rho24, rho34)
        Dim Norder As Integer = 4

        ' CorrelMatrix is local, so the elimination inside Determinant overwrites nothing the
        ' caller holds.
        det = Determinant(CorrelMatrix, Norder)
        If det <= 0 Then
            MsgBox("Determinant of correlation matrix is not positive definite." + "  Determinant = " & det & _
            ".  Processing of the form will be terminated.  Respecify the rhos (see notes for guidance).")
            DataError = 1
        End If

    End Sub

    ''' <summary>
    ''' Flags each text that is not a number (an empty text included), each with its own message box.
    ''' </summary>
    Public Sub ValidateNumeric(ByVal VarName() As String, ByVal VarText() As String, ByRef DataError As Byte)
        Dim ii As Integer
        For ii = 0 To UBound(VarText)
            If Not IsNumeric(VarText(ii)) Then
                MsgBox("Invalid data; value must be a number; variable name = " & VarName(ii) & _
                       "; processing of the form will be terminated.  Enter valid value.")
                DataError = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Zero passes; only values below zero are flagged. VarName needs at least as many elements as
    ''' VarValue. Checking continues past the first bad element, each getting its own message box.
    ''' </summary>
    Public Sub ValidatePositive(ByVal VarName() As String, ByVal VarValue() As Double, ByRef DataError As Byte)
        ' test for positive value for each element of vector VarValue
        Dim ii As Integer
        For ii = 0 To UBound(VarValue)
            If VarValue(ii) < 0 Then
                MsgBox("Invalid data; value must be positive; variable name = " & VarName(ii) & ", value = " & VarValue(ii) & _
                       "; processing of the form will be terminated.  Enter valid value.")
                DataError = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Both ends are allowed, so 0 and 1 pass; each value outside gets its own message box.
    ''' </summary>
    Public Sub ValidateZeroToOne(ByVal VarName() As String, ByVal VarValue() As Double, ByRef DataError As Byte)
        ' test for value between zero and one for each element of vector VarValue
        Dim ii As Integer
        For ii = 0 To UBound(VarValue)
            If VarValue(ii) < 0 Or VarValue(ii) > 1 Then
                MsgBox("Invalid data; value must be between zero and one; variable name = " & VarName(ii) & ", value = " & VarValue(ii) & _
                       "; processing of the form will be terminated.  Enter valid value.")
                DataError = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the lower-tail area P(Z &lt;= x) for either sign of x: Cumnor(0) is 0.5 and
    ''' Cumnor(1.96) is about 0.975.
    ''' </summary>
    Public Function Cumnor(ByVal x As Double) As Double
        ' New algorithm June 2018; replicated old algorithm and error not detected until 2016.  New algoritm from VBA
        ' for BuyDownCalculation.xlsm, from website links for VBA, SampleSize Excel VBA files, 11/2017
        ' The routine below is valid for
        ' x values between -5.9978 and 5,9978, only and gives
        ' accuracy to seven digits.  Slight loss
        ' of accuracy if x is near endpoints of 0 and 1..
        ' The function value is the upper tail area under
        ' the normal curve.
        ' CumNor = Prob(Z>x)
        ' begin function CumNor
        ' The following function evaluates the integral of the
        ' standard normal distribution function ("cumnor") using the
        ' convential hermite polynomial expansion after the change
        ' of variables (according to a technique called Gaussian
        ' quadrature)
        ' To translate from the notation used in the text to
        ' here, replace "x" by "z" and "x/sqrt(2)" by "x".
        ' By symmetry, Prob(Z < -x) = Prob(Z > x) so this function
        ' will handle that case as well.
        ' This approximation is valid for
        ' x values between -5.9978 and 5,9978, only and gives
        ' accuracy to seven digits.  Slight loss
        ' of accuracy if x is near endpoints of 0 and 1.
        ' This program for computing normal areas follows Abramowitz and
        ' Stegun on page 932.  
        ' Assume x > 0.  If x < 0 it will be handled at the end of the
        ' function.
        ' Change of variables.
        x = x / System.Math.Sqrt(2.0)
        ' Evaluate integral.
        Dim ax, c, y As Double
        ' After the scaling by the square root of 2, y times the exponential below approximates
        ' erfc(|x|), so c = 1 - erfc/2 is the area below a nonnegative input.
        ax = System.Math.Abs(x)
        y = 1.0# / (1.0# + 0.5 * ax)
        c = 1.0# - 0.5 * y * Exp( _
                -ax * ax - 1.26551223 + y * (1.00002368 + _
                                y * (0.37409196 + y * (0.09678418 + _
                                        y * (-0.18628806 + y * (0.27886807 + _
                                                y * (-1.13520398 + y * (1.48851587 + _
                                                        y * (-0.82215223 + y * 0.17087277)))))))))
        ' Last line above is x^9 term in Horner's method factored polynomial form:
        ' = a0 + a1 * y + a2 * y * y ...... + a9 * y^9
        ' Note that "^" is exponentiation symbol.

        ' Sum expansion gives upper tail area, if x positive.
        ' Get answer for x < 0.
        If x < 0.0 Then
            ' The area below -z is one minus the area below z. Very large |x| drives the
            ' exponential to 0, so results tend to exactly 1 or 0 without an error.
            c = 1.0# - c
        End If
        Return c
        ' end function CumNor
    End Function

    ''' <summary>
    ''' Inverse of Cumnor: returns z with P(Z &lt;= z) = probab, via the inverse error function of p
    ''' = 2 times probab minus 1, scaled by the square root of 2. Example: 0.975 gives p = 0.95 and
    ''' a result near 1.96; 0.5 gives 0. Results are antisymmetric, so Cuminv(1 - q) = -Cuminv(q).
    ''' </summary>
    Public Function Cuminv(ByVal probab As Double) As Double
        ' begin function cuminv
        ' To translate from the notation used in the text to
        ' here, replace "probab" by "prob" and "x" by "z".
        ' The number for p = 1 supplied by A & S is
        ' correct to 0.28E-6 and for p=0.9999999999 is
        ' correct to 0.30E-7.  These values are returned
        ' by the fn when probab is outside the open interval
        ' (1.0e-9, .999999999).  Before probab is checked for
        ' illegal values a check is made for extreme values
        ' to improve speed.
        Dim cinvv, halfcv, t As Double
        ' Inputs at or beyond the limits, including values below 0 or above 1, are clamped to plus
        ' or minus 6 rather than rejected.
        If probab <= 0.000000001 Then
            cinvv = -6.000000000
        End If
        If probab >= 0.999999999 Then
            cinvv = 6.000000000
        End If
        If probab > 0.000000001 And probab < 0.999999999 Then
            Const a0 As Double = 0.0000000281022636
            Const a1 As Double = 0.000000343273939
            Const a2 As Double = -0.0000035233877
            Const a3 As Double = -0.00000439150654
            Const a4 As Double = 0.00021858087
            Const a5 As Double = -0.00125372503
            Const a6 As Double = -0.00417768164
            Const a7 As Double = 0.246640727
            Const a8 As Double = 1.50140941
            Const b1 As Double = -0.000200214257
            Const b2 As Double = 0.000100950558
            Const b3 As Double = 0.00134934322
            Const b4 As Double = -0.00367342844
            Const b5 As Double = 0.00573950773
            Const b6 As Double = -0.0076224613
            Const b7 As Double = 0.00943887047
            Const b8 As Double = 1.00167406
            Const b9 As Double = 2.83297682
            Dim p As Double = 2.0 * probab - 1.0
            t = -Log((1.0 - p) * (1.0 + p))
            ' t below 5 means 1 - p squared above e^-5, that is |p| under about 0.9966, or probab
            ' between roughly 0.0017 and 0.9983; outside that band the polynomial in the square
            ' root of t is used.
            If t < 5.0 Then
                t = t - 2.5
                halfcv = a0
                halfcv = a1 + halfcv * t
                halfcv = a2 + halfcv * t
                halfcv = a3 + halfcv * t
                halfcv = a4 + halfcv * t
                halfcv = a5 + halfcv * t
                halfcv = a6 + halfcv * t
                halfcv = a7 + halfcv * t
                halfcv = a8 + halfcv * t
            Else
                t = Sqrt(t) - 3.0
                halfcv = b1
                halfcv = b2 + halfcv * t
                halfcv = b3 + halfcv * t
                halfcv = b4 + halfcv * t
                halfcv = b5 + halfcv * t
                halfcv = b6 + halfcv * t
                halfcv = b7 + halfcv * t
                halfcv = b8 + halfcv * t
                halfcv = b9 + halfcv * t
            End If
            ' halfcv times p approximates the inverse error function of p; the square root of 2
            ' turns it into a standard normal quantile.
            cinvv = Sqrt(2.0) * halfcv * p
        End If
        Return cinvv
    End Function

    ''' <summary>
    ''' Design effect of a two-stage sample with m elements in each PSU and intra-PSU correlation icc.
    ''' </summary>
    Public Function DesignEffect(ByVal m As Double, ByVal icc As Double) As Double
        Return 1 + (m - 1) * icc
    End Function

    ''' <summary>
    ''' Unit variance V1 of the contrast a = (1), (1, -1) or (1, -1, -1, 1) of one, two or four group
    ''' means: the sum over i, j of a(i) a(j) rho(i, j) sigma(i) sigma(j). For one group it is
    ''' sigma^2; for two, sigma1^2 + sigma2^2 - 2 rho12 sigma1 sigma2.
    ''' </summary>
    Public Function UnitVariance(ByVal sigma() As Double, ByVal CorrelMatrix(,) As Double) As Double
        Dim a() As Double = {1, -1, -1, 1}
        Dim V1 As Double = 0
        Dim i, j As Integer
        For i = 0 To UBound(sigma)
            For j = 0 To UBound(sigma)
                V1 = V1 + a(i) * a(j) * CorrelMatrix(i, j) * sigma(i) * sigma(j)
            Next j
        Next i
        Return V1
    End Function

    ''' <summary>
    ''' Power of the two-sided test with critical value za to detect the effect delta, given the
    ''' standard error SE; delta 0 gives the level of the test.
    ''' </summary>
    Public Function PowerOfTest(ByVal delta As Double, ByVal SE As Double, ByVal za As Double) As Double
        Return Cumnor(delta / SE - za) + Cumnor(-delta / SE - za)
    End Function

    ''' <summary>
    ''' The image format that a saved form's file extension names: .bmp, .jpg or .gif, else PNG.
    ''' </summary>
    Public Function ImageFormatOf(ByVal FileName As String) As Imaging.ImageFormat
        Select Case LCase(IO.Path.GetExtension(FileName))
            Case ".bmp"
                Return Imaging.ImageFormat.Bmp
            Case ".jpg"
                Return Imaging.ImageFormat.Jpeg
            Case ".gif"
                Return Imaging.ImageFormat.Gif
            Case Else
                Return Imaging.ImageFormat.Png
        End Select
    End Function

    ''' <summary>
    ''' Inverse via a truncated series in odd powers of p for the inverse error function; 0.5 times
    ''' RootPi is the square root of Pi over 2. Several message boxes open during each call, so it
    ''' waits on the user at every step.
    ''' </summary>
    Public Function CuminvOBSOLETE(ByVal probab As Double) As Double
        ' Begin function cuminv
        ' To translate from the notation used in the text to
        ' here, replace "probab" by "prob" and "x" by "z".
        ' The number for p = 1 supplied by A & S is
        ' correct to 0.28E-6 and for p=0.9999999999 is
        ' correct to 0.30E-7.  These values are returned
        ' by the fn when probab is outside the open interval
        ' (1.0e-9, .999999999).  Before probab is checked for
        ' illegal values a check is made for extreme values
        ' to improve speed.
        MsgBox("probab = " & probab)
        Dim cinvv As Double
        If probab <= 0.000000001 Then
            cinvv = -6.000000000
        End If
        If probab >= 0.999999999 Then
            cinvv = 6.000000000
        End If
        If probab > 0.000000001 And probab < 0.999999999 Then
            Dim p As Double = 2.0 * probab - 1.0
            MsgBox("p =" & p)
            ' Nesting in pi_2 = Pi times p squared evaluates the series in Horner form, one
            ' multiply per term.
            Dim pi_2 As Double = Pi * p * p
            cinvv = 0.5 * RootPi * p _
                        * (1.0 + pi_2 * (1.0 / 12.0 + pi_2 * (7.0 / 480.0 + pi_2 * (127.0 / 40320.0 + pi_2 * (4369.0 / 5806080.0 + pi_2 * (34807.0 / 182476800.0))))))
            MsgBox("z = " & cinvv)
            cinvv = cinvv * Sqrt(2.0)
            MsgBox("zzz = " & cinvv)
        End If
        MsgBox("z = " & cinvv)
        Return cinvv
    End Function

    ''' <summary>
    ''' Linear interpolation between 37 (p, z) pairs from 1e-9 to 0.999999999. Above 1 or below 0 a
    ''' message box appears and zvalue is left unchanged; below 1e-9 it becomes -6 and above
    ''' 0.999999999 it becomes 6. Example: 0.96 lies between 0.95 (1.6449) and 0.975 (1.96), giving
    ''' 1.6449 + 0.3151 times 0.4 = 1.7709.
    ''' </summary>
    Public Sub ZGivenProb(ByVal pvalue As Double, ByRef zvalue As Double)
        ' This procedure returns a z-value given a cumulative probabiliyy, pvalue.
        ' Values derived from Maple program.  Program name NormalPvalueZvalue.pdf.  
        ' Note that the program bases the values on increments of .005 in the normal curve
        ' from -1.645 to +1.645.  See documentation for more details.
        ' Lookup on table, then linear interpolation.
        ' Header (0:9)=-5.998, -5.612, -5.199, -4.753, -4.265, -3.719, -3.902, -2.326, -1.96, -1.645
        ' Header (10:19)=-1.282, -1.036, -0.8416, -0.6745,-0.5244, -0.3853, -0.2533,-0.1257, 0.0, 0.1257
        ' Header (20:29)=-.2533, .3853, .5244, .6745, .8416, 1.036, 1.282, 1.645, 1.96, 2.326
        ' Header (30:37)=3.902, 4.265, 4.753, 5.199, 5.612, 5.998, 6.005
        ' The first element is zero, for convenience in setting up the array More Dimensions variable
        ' to eliminate the need to program "If" statements.
        ' Table below taken from maple output.
        ' Table lookup with linear interpolation is based on intervals of .005 in the
        ' table four lines above.  The correct value of z is given by the equation (4):
        ' z=zi+((zj-zi)/(pj-pi))*(p-pi).  As per Maple, p6 = NormalLookup(pvalue) and
        '  p7 = ZscoreLookup(zscore).  "Solution.ToNearestLineFeed 
        ' See program SampleSizeNormalCL.MapleProgram.pdf.
        ' Simplified to one table based on pvalue.

        Dim i, TableBound As Integer
        TableBound = 37
        ' Arrays run 0 to 37 but only 0 to 36 are filled; element 37 stays 0 and is never read,
        ' since the loop stops at i = 35 and reads up to i + 1 = 36. Both columns must stay
        ' ascending for the interval search to work.
        Dim ZscoreLookup(TableBound) As Double
        Dim PvalueLookup(TableBound) As Double
        ZscoreLookup(0) = -5.9978
        PvalueLookup(0) = 0.000000001
        ZscoreLookup(1) = -5.612
        PvalueLookup(1) = 0.00000001
        ZscoreLookup(2) = -5.1993
        PvalueLookup(2) = 0.0000001
        ZscoreLookup(3) = -4.7534
        PvalueLookup(3) = 0.000001
        ZscoreLookup(4) = -4.2649
        PvalueLookup(4) = 0.00001
        ZscoreLookup(5) = -3.719
        PvalueLookup(5) = 0.0001
        ZscoreLookup(6) = -3.0902
        PvalueLookup(6) = 0.001
        ZscoreLookup(7) = -2.3263
        PvalueLookup(7) = 0.01
        ZscoreLookup(8) = -1.96
        PvalueLookup(8) = 0.025
        ZscoreLookup(9) = -1.6449
        PvalueLookup(9) = 0.05
        ZscoreLookup(10) = -1.2816
        PvalueLookup(10) = 0.1
        ZscoreLookup(11) = -1.0364
        PvalueLookup(11) = 0.15
        ZscoreLookup(12) = -0.8416
        PvalueLookup(12) = 0.2
        ZscoreLookup(13) = -0.6745
        PvalueLookup(13) = 0.25
        ZscoreLookup(14) = -0.5244
        PvalueLookup(14) = 0.3
        ZscoreLookup(15) = -0.3853
        PvalueLookup(15) = 0.35
        ZscoreLookup(16) = -0.2533
        PvalueLookup(16) = 0.4
        ZscoreLookup(17) = -0.1257
        PvalueLookup(17) = 0.45
        ZscoreLookup(18) = 0.0
        PvalueLookup(18) = 0.5
        ZscoreLookup(19) = 0.1257
        PvalueLookup(19) = 0.55
        ZscoreLookup(20) = 0.2533
        PvalueLookup(20) = 0.6
        ZscoreLookup(21) = 0.3853
        PvalueLookup(21) = 0.65
        ZscoreLookup(22) = 0.5244
        PvalueLookup(22) = 0.7
        ZscoreLookup(23) = 0.6745
        PvalueLookup(23) = 0.75
        ZscoreLookup(24) = 0.8416
        PvalueLookup(24) = 0.8
        ZscoreLookup(25) = 1.0364
        PvalueLookup(25) = 0.85
        ZscoreLookup(26) = 1.2816
        PvalueLookup(26) = 0.9
        ZscoreLookup(27) = 1.6449
        PvalueLookup(27) = 0.95
        ZscoreLookup(28) = 1.96
        PvalueLookup(28) = 0.975
        ZscoreLookup(29) = 2.3263
        PvalueLookup(29) = 0.99
        ZscoreLookup(30) = 3.0902
        PvalueLookup(30) = 0.999
        ZscoreLookup(31) = 3.719
        PvalueLookup(31) = 0.9999
        ZscoreLookup(32) = 4.2649
        PvalueLookup(32) = 0.99999
        ZscoreLookup(33) = 4.7534
        PvalueLookup(33) = 0.999999
        ZscoreLookup(34) = 5.1993
        PvalueLookup(34) = 0.9999999
        ZscoreLookup(35) = 5.612
        PvalueLookup(35) = 0.99999999
        ZscoreLookup(36) = 5.9978
        PvalueLookup(36) = 0.999999999

        If pvalue > 1.0 Then
            MsgBox("Error: Probability exceeds 1.0")
        Else
            If pvalue < 0 Then
                MsgBox("Error: Probability less than zero.")
            Else
                If pvalue < 0.000000001 Then
                    zvalue = -6.0
                End If
                If pvalue > 0.999999999 Then
                    zvalue = 6.0
                End If
                If pvalue >= 0.000000001 And pvalue <= 0.999999999 Then
                    For i = 0 To TableBound - 2
                        ' A value equal to a table point matches the lower interval first; both
                        ' neighbouring intervals give the same z there.
                        If pvalue >= PvalueLookup(i) And pvalue <= PvalueLookup(i + 1) Then
                            zvalue = ZscoreLookup(i) + (ZscoreLookup(i + 1) - ZscoreLookup(i)) * (pvalue - PvalueLookup(i)) / (PvalueLookup(i + 1) - PvalueLookup(i))
                            Exit Sub
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverse lookup on the same table, z to cumulative probability. Outside plus or minus 5.9978
    ''' it returns exactly 0 or 1 with no message. Example: z = 1.8 lies between 1.6449 (0.95) and
    ''' 1.96 (0.975), giving about 0.9623.
    ''' </summary>
    Public Sub ProbGivenZ(ByVal zvalue As Double, ByRef pvalue As Double)
        ' This procedure returns a cumulative probabiliyy given a z-value.
        ' Values derived from Maple program.  Program name NormalPvalueZvalue.pdf.  
        ' Note that the program bases the values on increments of .005 in the normal curve
        ' from -1.645 to +1.645.  See documentation for more details.
        ' Lookup on table, then linear interpolation.
        ' Header (0:9)=-5.998, -5.612, -5.199, -4.753, -4.265, -3.719, -3.902, -2.326, -1.96, -1.645
        ' Header (10:19)=-1.282, -1.036, -0.8416, -0.6745,-0.5244, -0.3853, -0.2533,-0.1257, 0.0, 0.1257
        ' Header (20:29)=-.2533, .3853, .5244, .6745, .8416, 1.036, 1.282, 1.645, 1.96, 2.326
        ' Header (30:37)=3.902, 4.265, 4.753, 5.199, 5.612, 5.998, 6.005
        ' The first element is zero, for convenience in setting up the array More Dimensions variable
        ' to eliminate the need to program "If" statements.
        ' Table below taken from maple output.
        ' Table lookup with linear interpolation is based on intervals of .005 in the
        ' table four lines above.  The correct value of z is given by the equation (4):
        ' z=zi+((zj-zi)/(pj-pi))*(p-pi).  As per Maple, p6 = NormalLookup(pvalue) and
        '  p7 = ZscoreLookup(zscore).  "Solution.ToNearestLineFeed 
        ' See program SampleSizeNormalCL.MapleProgram.pdf.
        ' Simplified to one table based on pvalue.

        Dim i, TableBound As Integer
        TableBound = 37
        Dim ZscoreLookup(TableBound) As Double
        Dim PvalueLookup(TableBound) As Double
        ZscoreLookup(0) = -5.9978
        PvalueLookup(0) = 0.000000001
        ZscoreLookup(1) = -5.612
        PvalueLookup(1) = 0.00000001
        ZscoreLookup(2) = -5.1993
        PvalueLookup(2) = 0.0000001
        ZscoreLookup(3) = -4.7534
        PvalueLookup(3) = 0.000001
        ZscoreLookup(4) = -4.2649
        PvalueLookup(4) = 0.00001
        ZscoreLookup(5) = -3.719
        PvalueLookup(5) = 0.0001
        ZscoreLookup(6) = -3.0902
        PvalueLookup(6) = 0.001
        ZscoreLookup(7) = -2.3263
        PvalueLookup(7) = 0.01
        ZscoreLookup(8) = -1.96
        PvalueLookup(8) = 0.025
        ZscoreLookup(9) = -1.6449
        PvalueLookup(9) = 0.05
        ZscoreLookup(10) = -1.2816
        PvalueLookup(10) = 0.1
        ZscoreLookup(11) = -1.0364
        PvalueLookup(11) = 0.15
        ZscoreLookup(12) = -0.8416
        PvalueLookup(12) = 0.2
        ZscoreLookup(13) = -0.6745
        PvalueLookup(13) = 0.25
        ZscoreLookup(14) = -0.5244
        PvalueLookup(14) = 0.3
        ZscoreLookup(15) = -0.3853
        PvalueLookup(15) = 0.35
        ZscoreLookup(16) = -0.2533
        PvalueLookup(16) = 0.4
        ZscoreLookup(17) = -0.1257
        PvalueLookup(17) = 0.45
        ZscoreLookup(18) = 0.0
        PvalueLookup(18) = 0.5
        ZscoreLookup(19) = 0.1257
        PvalueLookup(19) = 0.55
        ZscoreLookup(20) = 0.2533
        PvalueLookup(20) = 0.6
        ZscoreLookup(21) = 0.3853
        PvalueLookup(21) = 0.65
        ZscoreLookup(22) = 0.5244
        PvalueLookup(22) = 0.7
        ZscoreLookup(23) = 0.6745
        PvalueLookup(23) = 0.75
        ZscoreLookup(24) = 0.8416
        PvalueLookup(24) = 0.8
        ZscoreLookup(25) = 1.0364
        PvalueLookup(25) = 0.85
        ZscoreLookup(26) = 1.2816
        PvalueLookup(26) = 0.9
        ZscoreLookup(27) = 1.6449
        PvalueLookup(27) = 0.95
        ZscoreLookup(28) = 1.96
        PvalueLookup(28) = 0.975
        ZscoreLookup(29) = 2.3263
        PvalueLookup(29) = 0.99
        ZscoreLookup(30) = 3.0902
        PvalueLookup(30) = 0.999
        ZscoreLookup(31) = 3.719
        PvalueLookup(31) = 0.9999
        ZscoreLookup(32) = 4.2649
        PvalueLookup(32) = 0.99999
        ZscoreLookup(33) = 4.7534
        PvalueLookup(33) = 0.999999
        ZscoreLookup(34) = 5.1993
        PvalueLookup(34) = 0.9999999
        ZscoreLookup(35) = 5.612
        PvalueLookup(35) = 0.99999999
        ZscoreLookup(36) = 5.9978
        PvalueLookup(36) = 0.999999999

        If zvalue < -5.9978 Then
            pvalue = 0.0
        End If
        If zvalue > 5.9978 Then
            pvalue = 1.0
        End If
        If zvalue >= -5.9978 And zvalue <= 5.9978 Then
            For i = 0 To TableBound - 2
                If zvalue >= ZscoreLookup(i) And zvalue <= ZscoreLookup(i + 1) Then
                    pvalue = PvalueLookup(i) + (PvalueLookup(i + 1) - PvalueLookup(i)) * (zvalue - ZscoreLookup(i)) / (ZscoreLookup(i + 1) - ZscoreLookup(i))
                    Exit Sub
                End If
            Next
        End If
    End Sub

End Module
