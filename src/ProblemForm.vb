''' <summary>
''' One sample-size problem of the menu (Form11). Item is the menu's item, such as "1a": its digit
''' gives the estimator (1 and 4 a mean, 2 and 5 a difference in means, 3 and 6 a double difference
''' in means) and whether the problem is a confidence interval (1 to 3) or a test (4 to 6); its
''' letter gives the kind. The input rows, a Label and a TextBox named by the symbol, are added for
''' that item.
''' </summary>
Public Class ProblemForm
    ''' <summary>
    ''' The menu code as passed in; after construction it is used only in the suggested file name
    ''' when saving.
    ''' </summary>
    Private ReadOnly Item As String
    Private ReadOnly Kind As String
    Private ReadOnly IsTest As Boolean
    Private ReadOnly Symbols As New List(Of String)

    Public Sub New(ByVal item As String, ByVal title As String)
        InitializeComponent()
        Me.Item = item
        Label1.Text = title
        ' Kind is the second character and group the leading digit; CInt throws if that first
        ' character is not a digit.
        Kind = Mid(item, 2, 1)
        Dim group As Integer = CInt(Mid(item, 1, 1))
        IsTest = group > 3
        ' Problem fields, then design, then estimator.
        If IsTest Then
            Symbols.Add("alpha")
            If Kind <> "b" And Kind <> "d" Then Symbols.Add("power")
            If Kind <= "c" Then Symbols.Add("delta")
            If Kind = "d" Then Symbols.Add("deltamax")
        Else
            Symbols.Add("conf")
            If Kind <> "b" Then Symbols.Add("d")
        End If
        If Kind <> "a" Then Symbols.Add("npsu")
        If Kind <> "c" Then Symbols.Add("m")
        Symbols.Add("icc")
        ' (group - 1) Mod 3 maps 1 and 4 to one sigma, 2 and 5 to two sigmas with one correlation,
        ' and 3 and 6 to four sigmas with all six pairwise correlations.
        Select Case (group - 1) Mod 3
            Case 0
                Symbols.Add("sigma")
            Case 1
                Symbols.AddRange({"sigma1", "sigma2", "rho12"})
            Case 2
                Symbols.AddRange({"sigma1", "sigma2", "sigma3", "sigma4", "rho12", "rho13", "rho14", "rho23", "rho24", "rho34"})
        End Select

        ' Rows start where Button1 sits and step down 26 pixels; each TextBox is named by its
        ' symbol so that Button1_Click can find it through Controls(symbol), which needs the
        ' symbols to be unique on the form.
        Dim y As Integer = Button1.Top
        For Each symbol As String In Symbols
            Controls.Add(New Label With {.Text = LabelText(symbol), .AutoSize = True, .Location = New Point(12, y + 3)})
            Controls.Add(New TextBox With {.Name = symbol, .Location = New Point(360, y), .Size = New Size(100, 20)})
            y = y + 26
        Next
        ' The button, the result box and the client height are pushed below the last row, so the
        ' window grows with the number of inputs.
        Button1.Top = y + 6
        TextBox1.Top = Button1.Bottom + 8
        ClientSize = New Size(ClientSize.Width, TextBox1.Bottom + 12)
    End Sub

    Private Shared Function LabelText(ByVal symbol As String) As String
        Select Case symbol
            Case "conf" : Return "Confidence level (for example 0.95)"
            Case "alpha" : Return "Significance level of the two-sided test (alpha)"
            Case "power" : Return "Power of the test (1 - beta)"
            Case "d" : Return "Half-width of the confidence interval (d)"
            Case "delta" : Return "Effect to detect (delta)"
            Case "deltamax" : Return "Largest effect in the power table (delta max)"
            Case "npsu" : Return "Number of PSUs per group (npsu)"
            Case "m" : Return "Elements per PSU (m)"
            Case "icc" : Return "Intra-PSU correlation (icc)"
            Case "sigma" : Return "Standard deviation (sigma)"
        End Select
        ' Only sigma1 to sigma4 and the rho pairs reach here; "sigma3" gives group 3, and "rho24"
        ' gives groups 2 and 4 from its fourth and fifth characters.
        If symbol.StartsWith("sigma") Then Return "Standard deviation of group " & Mid(symbol, 6) & " (" & symbol & ")"
        Return "Correlation of groups " & Mid(symbol, 4, 1) & " and " & Mid(symbol, 5, 1) & " (" & symbol & ")"
    End Function

    Private Sub ProblemForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AutoSize = True
        Dim datecurr As String = DateString
        datecurr = Mid$(datecurr, 7, 4) + "-" + Mid$(datecurr, 1, 2) + "-" + Mid$(datecurr, 4, 2)
        Dim timecurr As String = TimeString
        TextBox2.Text = "Date: " + datecurr + ", Time: " + timecurr
    End Sub

    ''' <summary>
    ''' Compute: checks the fields, stopping at the first step that finds an error, then shows the
    ''' item's results, one line each.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The validators only ever set DataError, so it is cleared here first.
        Dim DataError As Byte = 0
        TextBox1.Clear()
        ' Numeric checking comes first because CDbl below would throw on text that does not parse.
        ValidateNumeric(Symbols.ToArray(), Symbols.Select(Function(s) Controls(s).Text).ToArray(), DataError)
        If DataError = 1 Then Return
        Dim v As New Dictionary(Of String, Double)
        For Each symbol As String In Symbols
            v(symbol) = CDbl(Controls(symbol).Text)
        Next
        ' Probabilities and icc are checked against the zero-to-one range, every other field
        ' except the correlations must be positive, and the rhos are left to the matrix check.
        Dim zeroToOne() As String = Symbols.Where(Function(s) s = "conf" Or s = "alpha" Or s = "power" Or s = "icc").ToArray()
        ValidateZeroToOne(zeroToOne, zeroToOne.Select(Function(s) v(s)).ToArray(), DataError)
        If DataError = 1 Then Return
        Dim positive() As String = Symbols.Where(Function(s) Not zeroToOne.Contains(s) And Not s.StartsWith("rho")).ToArray()
        ValidatePositive(positive, positive.Select(Function(s) v(s)).ToArray(), DataError)
        If DataError = 1 Then Return
        ' Correlations not asked for become 0, so the two-sigma case validates a matrix whose only
        ' off-diagonal entry is rho12, and the one-sigma case skips the matrix check.
        Dim rho() As Double = {"rho12", "rho13", "rho14", "rho23", "rho24", "rho34"}.Select(Function(s) If(v.ContainsKey(s), v(s), 0.0)).ToArray()
        Dim sigma() As Double = Symbols.Where(Function(s) s.StartsWith("sigma")).Select(Function(s) v(s)).ToArray()
        If sigma.Length > 1 Then
            Dim det As Double
            ValidateCorrelationMatrix(rho(0), rho(1), rho(2), rho(3), rho(4), rho(5), DataError, det)
            If DataError = 1 Then Return
        End If

        Dim V1 As Double = UnitVariance(sigma, CorrelationMatrix(rho(0), rho(1), rho(2), rho(3), rho(4), rho(5)))
        Dim icc As Double = v("icc")
        Dim z, za, zb, Vs As Double
        If IsTest Then
            ' An alpha of 0.05 passes 0.975 to Cuminv, as does a confidence level of 0.95 below;
            ' zb stays 0 when power is not asked for.
            za = Cuminv(1 - v("alpha") / 2)
            If v.ContainsKey("power") Then zb = Cuminv(v("power"))
            ' Vs is the variance that the kinds a and c must reach.
            If v.ContainsKey("delta") Then Vs = (v("delta") / (za + zb)) ^ 2
        Else
            z = Cuminv(1 - (1 - v("conf")) / 2)
            If v.ContainsKey("d") Then Vs = (v("d") / z) ^ 2
        End If

        Dim deff, npsu, m, SE As Double
        Select Case Kind
            Case "a"
                m = v("m")
                deff = DesignEffect(m, icc)
                ' Rounded up so that the variance target is met: with V1 = 4, deff = 1.45, m = 10
                ' and Vs = 0.04, 5.8 / 0.4 = 14.5 becomes 15 PSUs and n = 150.
                npsu = Math.Ceiling(V1 * deff / (m * Vs))
                AddResult("Design effect (deff) = " & Format(deff, "0.0000"))
                AddResult("Number of PSUs per group (npsu) = " & Format(npsu, "0"))
                AddResult("Sample size per group (n) = " & Format(npsu * m, "0"))
            Case "c"
                npsu = v("npsu")
                ' The denominator of the m formula must be positive; at zero it would divide by
                ' zero, and below zero m would come out negative.
                If npsu * Vs - V1 * icc <= 0 Then
                    MsgBox("No number of elements per PSU reaches the required variance with npsu = " & npsu & _
                           "; more PSUs are needed.  Processing of the form will be terminated.")
                    Return
                End If
                ' For example V1 = 1, icc = 0.1, npsu = 20 and Vs = 0.01 give 0.9 / (0.2 - 0.1) =
                ' 9 elements per PSU.
                m = Math.Ceiling(V1 * (1 - icc) / (npsu * Vs - V1 * icc))
                deff = DesignEffect(m, icc)
                AddResult("Elements per PSU (m) = " & Format(m, "0"))
                AddResult("Design effect (deff) = " & Format(deff, "0.0000"))
                AddResult("Sample size per group (n) = " & Format(npsu * m, "0"))
            Case Else
                ' b, d and e: a given sample.
                npsu = v("npsu")
                m = v("m")
                deff = DesignEffect(m, icc)
                ' The standard error of the given design: V1 inflated by deff and spread over npsu
                ' * m elements per group.
                SE = Math.Sqrt(V1 * deff / (npsu * m))
                AddResult("Design effect (deff) = " & Format(deff, "0.0000"))
                AddResult("Standard error = " & Format(SE, "0.0000"))
                If Kind = "b" And Not IsTest Then
                    AddResult("Half-width of the confidence interval (d) = " & Format(z * SE, "0.0000"))
                ElseIf Kind = "b" Then
                    AddResult("Power = " & Format(PowerOfTest(v("delta"), SE, za), "0.0000"))
                ElseIf Kind = "d" Then
                    AddResult("Effect    Power")
                    ' Eleven rows from effect 0 up to deltamax in tenths; a deltamax of 0.5 gives
                    ' 0, 0.05, ..., 0.5.
                    For k As Integer = 0 To 10
                        Dim delta As Double = v("deltamax") * k / 10
                        AddResult(Format(delta, "0.0000") & "    " & Format(PowerOfTest(delta, SE, za), "0.0000"))
                    Next
                Else
                    AddResult("Minimum detectable effect = " & Format((za + zb) * SE, "0.0000"))
                End If
        End Select
    End Sub

    Private Sub AddResult(ByVal line As String)
        ' Each result becomes its own CRLF-terminated line in TextBox1, which was cleared at the
        ' start of the click.
        TextBox1.AppendText(line & vbCrLf)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Same window capture as the save handler, drawn unscaled at the page's top-left corner.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Size As Size = Me.Size
        Dim MyGraphics As Graphics = Me.CreateGraphics
        Dim MyBitMap As New Bitmap(Size.Width, Size.Height, MyGraphics)
        Me.DrawToBitmap(MyBitMap, New Rectangle(0, 0, Size.Width, Size.Height))
        e.Graphics.DrawImage(MyBitMap, New Rectangle(0, 0, Size.Width, Size.Height))
        MyBitMap.Dispose()
        MyGraphics.Dispose()
        Me.Invalidate()
        Me.Refresh()
        Me.Show()
        Me.Focus()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim datecurr, timecurr As String
        datecurr = DateString
        datecurr = Mid$(datecurr, 7, 4) + "-" + Mid$(datecurr, 1, 2) + "-" + Mid$(datecurr, 4, 2)
        timecurr = TimeString
        ' Colons cannot stand in Windows file names, so they become hyphens here.
        timecurr = Mid$(timecurr, 1, 2) + "-" + Mid$(timecurr, 4, 2) + "-" + Mid$(timecurr, 7, 2)
        TextBox2.Text = "Date: " + datecurr + ", Time: " + timecurr
        ' The item code and the date run together with no separator, as in Problem_4a followed
        ' directly by the year.
        SaveFileDialog1.FileName = "Problem_" + Item + datecurr + "-" + timecurr
        SaveFileDialog1.Filter = _
                                 "BMP Images|*.bmp|JPG Images|*.jpg|PNG Images|*.png|GIF Images|*.gif"
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim Size As Size = Me.Size
        Dim MyGraphics As Graphics = Me.CreateGraphics
        Dim MyBitMap As New Bitmap(Size.Width, Size.Height, MyGraphics)
        Me.DrawToBitmap(MyBitMap, New Rectangle(0, 0, Size.Width, Size.Height))
        ' The format is picked from the confirmed file name only, not from the dialog's filter
        ' index; FileOk does not fire on cancel, so nothing is written then.
        MyBitMap.Save(SaveFileDialog1.FileName, ImageFormatOf(SaveFileDialog1.FileName))
        MyBitMap.Dispose()
        MyGraphics.Dispose()
    End Sub
End Class
