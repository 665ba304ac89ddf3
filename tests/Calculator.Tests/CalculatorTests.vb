''' <summary>
''' Drives Form2 through its buttons under a German culture and checks that results and the numbers
''' kept in My.Settings still use "." as the decimal point. Calculate types the first operand,
''' clicks an operator, checks that the box was emptied, types the second operand and clicks Equals.
''' Each test gets its own instance and form, and Dispose closes that form.
''' </summary>
Public Class CalculatorTests
    Implements IDisposable

    Private ReadOnly calc As New Calculator.Form2()
    ''' <summary>
    ''' This is the shared default instance, so ram1 and ram2 carry over between calls and tests
    ''' until Clear resets them.
    ''' </summary>
    Private ReadOnly settings As Calculator.My.MySettings = Calculator.My.MySettings.Default

    Public Sub New()
        ' A machine whose own decimal mark is ",": "." must still be the decimal point.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        calc.Show()
    End Sub

    Private Function Calculate(ByVal first As String, ByVal operation As Button, ByVal second As String) As String
        calc.TextBox1.Text = first
        operation.PerformClick()
        Assert.Equal("", calc.TextBox1.Text)
        calc.TextBox1.Text = second
        calc.btnEquals.PerformClick()
        Return calc.TextBox1.Text
    End Function

    <Fact>
    Public Sub CalculatesWithTheKeptNumbers()
        Assert.Equal("15.5", Calculate("12.5", calc.btnAdd, "3"))
        Assert.Equal("12.5", settings.ram1)
        Assert.Equal("3", settings.ram2)
        Assert.Equal("31", Calculate(calc.TextBox1.Text, calc.btnMultiply, "2"))
        Assert.Equal("15.5", settings.ram1)

        Assert.Equal("4.5", Calculate("7.5", calc.btnSubtract, "3"))
        Assert.Equal("2.5", Calculate("7.5", calc.btnDivide, "3"))
        ' An empty box reads as 0, so ram1 becomes "0" and 0 - 4 shows "-4".
        Assert.Equal("-4", Calculate("", calc.btnSubtract, "4"))
        Assert.Equal("0", settings.ram1)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxAndResetsTheKeptNumbers()
        Calculate("12.5", calc.btnAdd, "3")

        calc.btnClear.PerformClick()

        Assert.Equal("", calc.TextBox1.Text)
        Assert.Equal("0", settings.ram1)
        Assert.Equal("0", settings.ram2)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        calc.Close()
    End Sub
End Class
