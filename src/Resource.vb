' Stand-in for the project's hidden string table: it decodes nothing and returns an empty
' text for every key, which tells a PropertyChanged listener that any property may have changed.
Namespace My.Resources
    Public Class Resource
        Public Shared Function getText(ByVal key As Integer) As String
            Return String.Empty
        End Function
    End Class
End Namespace
