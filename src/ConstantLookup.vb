' The table of the program's hidden constants is not part of the sources: every offset gives 0.
Module ConstantLookup
    Function Value(ByVal offset As Integer) As Integer
        Return 0
    End Function
End Module
