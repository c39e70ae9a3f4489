''' <summary>
''' Collects a discount from the Calc box and hands it back through shared myFormParameterStr
''' variables before closing. Load clears D, B and E; the percent button fills D, the amount button
''' fills B, and both set E to "1".
''' </summary>
Public Class Frm_calcreduce
    ' Shown when the calculator holds no number, so no discount is handed back.
    Private mAlertrMsg As String = "ต้องกรอกเป็นตัวเลขเท่านั้น "
    Private Sub Frm_calcreduce_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resetting here means closing by BtnExit or F9 leaves E empty and both amounts zero.
        myFormParameterStrD = 0
        myFormParameterStrB = 0
        myFormParameterStrE = ""
    End Sub

    Private Sub BtnReducepercent_Click(sender As Object, e As EventArgs) Handles BtnReducepercent.Click
        Dim mPercent As Decimal = 0.0
        If IsNumeric(Calc.Text) = False Then
            MessageBox.Show(mAlertrMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' IsNumeric has already passed, so the implicit conversion from text to Decimal succeeds.
        mPercent = Calc.Text
        myFormParameterStrD = mPercent
        ' "1" flags that a discount was chosen.
        myFormParameterStrE = "1"
        Me.Close()
    End Sub
    Private Sub BtnReducemoney_Click(sender As Object, e As EventArgs) Handles BtnReducemoney.Click
        If IsNumeric(Calc.Text) = False Then
            MessageBox.Show(mAlertrMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        myFormParameterStrB = CDec(Calc.Text)
        ' Zeroing D leaves only the amount set, e.g. Calc "50" gives B=50, D=0.
        myFormParameterStrD = 0
        myFormParameterStrE = "1"
        Me.Close()
    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub Frm_calcreduce_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            ' Shift+Tab moves focus backward.
            SendKeys.SendWait("+{Tab}")
        ElseIf e.KeyCode = Keys.F2 Then
            ' F2 copies the raw text unchecked and leaves E empty.
            myFormParameterStrA = Calc.Text
            Me.Close()
        ElseIf e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
    End Sub
    Private Sub Frm_calcreduce_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            ' avoid invoke beep sound
            e.Handled = True
        End If
    End Sub
End Class
