''' <summary>
''' Holds one process-wide Boolean flag visible within the assembly.
''' </summary>
Public Class SharedState
    Friend Shared Flag As Boolean
End Class
