' Stand-in for the program's packed string table: the real one hides the program's own strings.
' This one decodes nothing; it gives a stable placeholder made from the number, distinct for each number.
Namespace ResourceStrings
    Public Class StringTable
        Public Shared Function ReadPackedString(n As Integer) As String
            Return "PackedString" & n
        End Function
    End Class
End Namespace
