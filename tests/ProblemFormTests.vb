''' <summary>
''' The 24 problem forms, each opened by its Form11 button, filled with inputs A of PROBLEMS.md.
''' </summary>
Public Class ProblemFormTests
    Implements IDisposable

    ''' <summary>
    ''' The menu is built per instance; xUnit makes a new instance for each test, so each test
    ''' starts from a fresh menu.
    ''' </summary>
    Private ReadOnly menu As New Form11

    Public Sub New()
        menu.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every open form is disposed, including the problem form a test opened, so OpenForm's
        ' Single finds exactly one ProblemForm in the next test.
        CloseAll()
    End Sub

    ''' <summary>
    ''' Holds a value for each symbol an item may ask for; Compute sets only the boxes that exist,
    ''' so unused entries do nothing.
    ''' </summary>
    Private Shared ReadOnly InputsA As New Dictionary(Of String, String) From {
        {"conf", "0.95"}, {"d", "2"}, {"alpha", "0.05"}, {"power", "0.8"}, {"delta", "3"}, {"deltamax", "6"},
        {"npsu", "20"}, {"m", "10"}, {"icc", "0.05"}, {"sigma", "10"}, {"sigma1", "10"}, {"sigma2", "12"}, {"rho12", "0.3"}}

    ''' <summary>
    ''' Overrides for items 3x and 6x; sigma2 and rho12 change too, so these items differ from 2x
    ''' and 5x even in their first two groups.
    ''' </summary>
    Private Shared ReadOnly DoubleDifference As New Dictionary(Of String, String) From {
        {"sigma2", "10"}, {"sigma3", "12"}, {"sigma4", "12"},
        {"rho12", "0.5"}, {"rho13", "0.2"}, {"rho14", "0.1"}, {"rho23", "0.1"}, {"rho24", "0.2"}, {"rho34", "0.5"}}

    ''' <summary>
    ''' Clicks the menu's button, fills the form that it shows with inputs A and the changes given
    ''' as "symbol=value" pairs, and presses Compute; returns the results and the messages shown.
    ''' </summary>
    Private Function Compute(ByVal button As String, ByRef results As String, ParamArray changes() As String) As List(Of String)
        ' The form the click shows is not returned, so it is looked up among the open forms.
        CType(menu.Controls(button), Button).PerformClick()
        Dim problem As ProblemForm = OpenForm(Of ProblemForm)()
        Dim values As New Dictionary(Of String, String)(InputsA)
        ' A sigma3 box exists only on the double-difference items.
        If problem.Controls.ContainsKey("sigma3") Then
            For Each pair In DoubleDifference
                values(pair.Key) = pair.Value
            Next
        End If
        ' Changes are applied last, so they override both tables; "sigma=" splits into "sigma" and
        ' an empty string, which leaves the box blank.
        For Each change As String In changes
            values(change.Split("="c)(0)) = change.Split("="c)(1)
        Next
        For Each pair In values
            ' Only the form's direct controls are searched, where ProblemForm adds its rows; the
            ' labels carry no name, so only the TextBox matches.
            For Each box As Control In problem.Controls.Find(pair.Key, False)
                box.Text = pair.Value
            Next
        Next
        ' Compute is clicked inside Messages, so a message box is closed by the timer instead of
        ' blocking the test.
        Dim texts As List(Of String) = Messages(Sub() problem.Button1.PerformClick())
        results = problem.TextBox1.Text
        Return texts
    End Function

    ''' <summary>
    ''' Form12 traced: z = 1.96, so Vs = (2/1.96)² ≈ 1.0412; deff = 1 + 9 × 0.05 = 1.45, and with V1
    ''' = 100, npsu = ceiling(145 / 10.412) = ceiling(13.93) = 14. Form14: m = ceiling(100 × 0.95 /
    ''' (20 × 1.0412 − 5)) = ceiling(6.004) = 7.
    ''' </summary>
    <Theory>
    <InlineData("Button1", "Form12", "Design effect (deff) = 1.4500|Number of PSUs per group (npsu) = 14|Sample size per group (n) = 140")>
    <InlineData("Button2", "Form13", "Standard error = 0.8515|Half-width of the confidence interval (d) = 1.6688")>
    <InlineData("Button3", "Form14", "Elements per PSU (m) = 7|Design effect (deff) = 1.3000|Sample size per group (n) = 140")>
    <InlineData("Button4", "Form15", "Number of PSUs per group (npsu) = 24|Sample size per group (n) = 240")>
    <InlineData("Button5", "Form16", "Standard error = 1.1167|Half-width of the confidence interval (d) = 2.1887")>
    <InlineData("Button6", "Form17", "Elements per PSU (m) = 14|Design effect (deff) = 1.6500|Sample size per group (n) = 280")>
    <InlineData("Button7", "Form18", "Number of PSUs per group (npsu) = 28|Sample size per group (n) = 280")>
    <InlineData("Button11", "Form19", "Standard error = 1.1921|Half-width of the confidence interval (d) = 2.3364")>
    <InlineData("Button12", "Form20", "Elements per PSU (m) = 17|Design effect (deff) = 1.8000|Sample size per group (n) = 340")>
    <InlineData("Button16", "Form21", "Number of PSUs per group (npsu) = 13|Sample size per group (n) = 130")>
    <InlineData("Button15", "Form22", "Power = 0.9410")>
    <InlineData("Button14", "Form23", "Elements per PSU (m) = 6|Design effect (deff) = 1.2500|Sample size per group (n) = 120")>
    <InlineData("Button13", "Form24", "Effect    Power|0.0000    0.0500|3.0000    0.9410|6.0000    1.0000")>
    <InlineData("Button17", "Form25", "Minimum detectable effect = 2.3855")>
    <InlineData("Button22", "Form26", "Number of PSUs per group (npsu) = 22|Sample size per group (n) = 220")>
    <InlineData("Button21", "Form27", "Power = 0.7662")>
    <InlineData("Button20", "Form28", "Elements per PSU (m) = 12|Design effect (deff) = 1.5500|Sample size per group (n) = 240")>
    <InlineData("Button19", "Form29", "3.0000    0.7662")>
    <InlineData("Button18", "Form30", "Minimum detectable effect = 3.1285")>
    <InlineData("Button27", "Form31", "Number of PSUs per group (npsu) = 25|Sample size per group (n) = 250")>
    <InlineData("Button26", "Form32", "Power = 0.7111")>
    <InlineData("Button25", "Form33", "Elements per PSU (m) = 15|Design effect (deff) = 1.7000|Sample size per group (n) = 300")>
    <InlineData("Button24", "Form34", "3.0000    0.7111")>
    <InlineData("Button23", "Form35", "Minimum detectable effect = 3.3396")>
    Public Sub EachMenuButtonShowsItsFormWhichComputesInputsA(ByVal button As String, ByVal form As String, ByVal expected As String)
        Dim results As String = Nothing
        ' Inputs A are all valid, so no message box appears.
        Assert.Empty(Compute(button, results))
        ' The button must open the right subclass, checked by its type name.
        Assert.Equal(form, OpenForm(Of ProblemForm)().GetType().Name)
        ' AppendText ends every line with vbCrLf, so splitting leaves an empty last piece, which
        ' is dropped.
        Dim lines() As String = results.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        ' Lines are checked for presence, not order, so an expectation may list a subset, such as
        ' three rows of a power table.
        For Each line As String In expected.Split("|"c)
            Assert.Contains(line, lines)
        Next
        ' Form24 shows deff, the standard error, a header and 11 rows (k = 0 to 10), 14 lines in
        ' all.
        If form = "Form24" Then Assert.Equal(14, lines.Length)
    End Sub

    ''' <summary>
    ''' Button3 with npsu=4 traced: 4 × 1.0412 − 100 × 0.05 ≈ −0.84 ≤ 0, so no m exists and the form
    ''' stops.
    ''' </summary>
    <Theory>
    <InlineData("Button1", "sigma=", "Invalid data; value must be a number; variable name = sigma;")>
    <InlineData("Button1", "conf=1.5", "Invalid data; value must be between zero and one; variable name = conf, value = 1.5;")>
    <InlineData("Button16", "power=1.5", "Invalid data; value must be between zero and one; variable name = power, value = 1.5;")>
    <InlineData("Button2", "npsu=-20", "Invalid data; value must be positive; variable name = npsu, value = -20;")>
    <InlineData("Button4", "rho12=1.2", "Determinant of correlation matrix is not positive definite.")>
    <InlineData("Button3", "npsu=4", "No number of elements per PSU reaches the required variance with npsu = 4; more PSUs are needed.")>
    Public Sub BadInputGivesItsMessageAndNoResult(ByVal button As String, ByVal change As String, ByVal message As String)
        Dim results As String = Nothing
        Dim texts As List(Of String) = Compute(button, results, change)
        ' Exactly one message is expected, because Button1_Click returns at the first step that
        ' fails.
        Assert.StartsWith(message, texts.Single())
        ' TextBox1 was cleared before validation and nothing was appended, so the results are
        ' empty.
        Assert.Equal("", results)
    End Sub
End Class
