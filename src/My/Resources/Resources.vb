Namespace My.Resources
    Partial Friend Module Resources

    End Module
End Namespace
