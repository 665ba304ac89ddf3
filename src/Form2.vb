''' <summary>
''' Two-number calculator: an operator button keeps the box's number in My.Settings.ram1 as
''' invariant text and remembers the operator, and Equals keeps the new number in ram2. Equals then
''' reads both back, combines them, and shows the result with "." as the decimal point. Clear
''' empties the box and sets both kept numbers to "0".
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Equals pressed before any operator button therefore adds the kept ram1 to the box's number.
    ''' </summary>
    Private operation As String = "+"

    ' "." is the decimal point on any machine: Val reads it so, and an empty box as 0.
    Private Function Number() As String
        Return Val(TextBox1.Text).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub Operation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click, btnSubtract.Click, btnMultiply.Click, btnDivide.Click
        My.Settings.ram1 = Number()
        ' The clicked button's caption becomes the operator, so it has to match one of the Select
        ' Case strings in btnEquals_Click.
        operation = sender.Text
        TextBox1.Clear()
    End Sub

    Private Sub btnEquals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquals.Click
        My.Settings.ram2 = Number()
        ' Both operands come back from settings, so a chain works: 12.5 + 3 shows 15.5, and that
        ' result times 2 gives 31.
        Dim ram1 As Double = Val(My.Settings.ram1)
        Dim ram2 As Double = Val(My.Settings.ram2)
        Dim result As Double

        Select Case operation
            Case "+"
                result = ram1 + ram2
            Case "-"
                result = ram1 - ram2
            Case "*"
                result = ram1 * ram2
            Case "/"
                result = ram1 / ram2
        End Select

        TextBox1.Text = result.ToString(Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        TextBox1.Clear()
        My.Settings.ram1 = "0"
        My.Settings.ram2 = "0"
    End Sub
End Class
