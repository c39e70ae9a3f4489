''' <summary>
''' A discount entry dialog that leaves its result in shared myFormParameter fields. Load clears C,
''' B and E. The percent and money buttons each accept Calc text only if it is numeric, store it as
''' a percent in C or an amount in B, set E to "2" and close. Enter and Down move focus forward, Up
''' moves it back, F2 copies the raw Calc text into A, and F9 closes.
''' </summary>
Public Class Frm_calcreducelist
    ' Shown when the calculator holds no number, so no discount is handed back.
    Private mAlertrMsg As String = "ต้องกรอกเป็นตัวเลขเท่านั้น "
    Private Sub Frm_calcreducelist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Resetting here means closing by BtnExit or F9 leaves C and B at 0 and E empty.
        myFormParameterStrC = 0
        myFormParameterStrB = 0
        myFormParameterStrE = ""
    End Sub
    Private Sub BtnReducepercent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReducepercent.Click
        Dim mPercent As Decimal = 0.0
        If IsNumeric(Me.Calc.Text) = False Then
            MessageBox.Show(mAlertrMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        mPercent = CDec(Me.Calc.Text)
        ' B keeps its load value of 0, so only C holds the percent.
        myFormParameterStrC = mPercent
        myFormParameterStrE = "2"
        Me.Close()
    End Sub

    Private Sub BtnReducemoney_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReducemoney.Click
        If IsNumeric(Me.Calc.Text) = False Then
            MessageBox.Show(mAlertrMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        myFormParameterStrB = CDec(Me.Calc.Text)
        ' Zeroing C marks amount mode, so entering 50 gives B = 50 and C = 0.
        myFormParameterStrC = 0
        myFormParameterStrE = "2"
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub Frm_calcreducelist_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.SendWait("+{Tab}")
        ElseIf e.KeyCode = Keys.F2 Then
            ' F2 stores the text unchecked and leaves E empty.
            myFormParameterStrA = Me.Calc.Text
            Me.Close()
        ElseIf e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
    End Sub

    Private Sub Frm_calcreducelist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = vbCr Then
            ' Marking the carriage return handled keeps Enter from reaching the focused control as
            ' a character.
            e.Handled = True
        End If
    End Sub
End Class
