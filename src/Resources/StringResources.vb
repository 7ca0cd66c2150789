Namespace Global.Resources
    ''' <summary>
    ''' The program's hidden strings are read through DecodeString. This build holds none of them
    ''' and decodes nothing: it gives back a marker that names the string, never an empty text.
    ''' </summary>
    Public NotInheritable Class StringResources
        Private Sub New()
        End Sub

        Public Shared Function DecodeString(id As Integer) As String
            Return "<StringResources " & id & ">"
        End Function
    End Class
End Namespace
