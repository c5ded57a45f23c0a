''' <summary>
''' Holds one shared assembly-wide Boolean switch, False until set elsewhere.
''' </summary>
Public Class OptimizationFlags
    Friend Shared Enabled As Boolean
End Class
