Namespace My
Class Resources
    Public Sub New()
    End Sub
End Class
End Namespace
