' STAND-IN for the licence (activation) server.
' The program's activation dialog (frmActivate) hands the activation code to this class instead
' of a licence server; no such server is reachable here. This stand-in refuses every code, so the
' registration check stays in force: it writes nothing (no IDCode, no KeyCode, no My.Settings).
Public Class ActivationServer

    ''' <summary>Asks the licence server to accept an activation code. Always refuses.</summary>
    Public Shared Function TryActivate(ByVal activationCode As String) As Boolean
        Return False
    End Function

End Class
