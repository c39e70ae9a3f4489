' Replacement for SendKeys.SendWait, whose keys reach the focused control under Mono without the
' dialog-key processing that moves the focus, so "{Tab}" moves nothing there. The forms send only
' "{Tab}" and "+{Tab}": they move the focus as Tab and Shift+Tab do. Compiled into each program
' that sends keys, as a Friend type, so that it takes precedence over the framework's.
Namespace Global.System.Windows.Forms
    Friend NotInheritable Class SendKeys
        Public Shared Sub SendWait(ByVal keys As String)
            Dim mForm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.ContainsFocus)
            If mForm Is Nothing Then Exit Sub
            mForm.SelectNextControl(mForm.ActiveControl, Not keys.StartsWith("+"), True, True, True)
        End Sub
    End Class
End Namespace
