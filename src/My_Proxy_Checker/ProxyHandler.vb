Imports Leaf.xNet
Namespace My_Proxy_Checker

    ''' <summary>
    ''' A proxy as a check was given it: its type and its "ip:port" or "ip:port:user:password".
    ''' </summary>
    Public Class ProxyHandler
        Public ReadOnly Property Type As ProxyType
        Public ReadOnly Property Address As String

        Public Sub New(type As ProxyType, address As String)
            Me.Type = type
            Me.Address = address
        End Sub
    End Class

End Namespace
