' Stand-in for the licence component that FrmLogin_Load asks before the log-in.
' The component can't be had here, so this stand-in always refuses: no key, setting or date passes it.
Namespace Wrox.Toolkit.Util
    Public Class VerifyLicense
        Public Shared Function Verify() As Boolean
            Return False
        End Function
    End Class
End Namespace
