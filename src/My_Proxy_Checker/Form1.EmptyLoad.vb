' Attaches an empty-bodied handler to the form's Load event.
Namespace My_Proxy_Checker

    Partial Friend Class Form1

        ''' <summary>
        ''' Load fires before first display; this handler adds no work.
        ''' </summary>
        Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        End Sub

    End Class

End Namespace
