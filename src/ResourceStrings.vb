' The table of the program's hidden strings is not part of the sources: every offset gives String.Empty.
Module ResourceStrings
    Function Value(ByVal offset As Integer) As String
        Return String.Empty
    End Function
End Module
