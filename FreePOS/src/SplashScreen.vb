''' <summary>
''' Shown by My.Application while Frm_Main loads.
''' </summary>
Public NotInheritable Class SplashScreen
End Class
