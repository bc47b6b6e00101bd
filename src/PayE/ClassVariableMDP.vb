' Holds two shared strings that any code can read or set.
Namespace PayE
Public Class ClassVariableMDP
    Public Shared MDP_creer As String = ""
    Public Shared MDP_taper As String = ""
End Class
End Namespace
