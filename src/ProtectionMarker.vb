''' <summary>
''' Holds one shared flag, set and read only inside this assembly, initially False.
''' </summary>
Public Class ProtectionMarker
    Friend Shared Enabled As Boolean
End Class
