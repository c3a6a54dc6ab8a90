''' <summary>
''' The program's null test, for the MdbAccess that Report compiles with it (the program keeps its own in its
''' common module): True for DBNull and for "", False for Nothing and every other value.
''' </summary>
Friend Module basIsDBNull

    Public Function IsDBNullEx(ByVal Expression As Object) As Boolean
        If IsDBNull(Expression) Then Return True
        If TypeOf Expression Is String AndAlso CStr(Expression) = "" Then Return True
        Return False
    End Function

End Module
