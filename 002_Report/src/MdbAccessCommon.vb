''' <summary>
''' The common function the linked MdbAccess.vb (001_part) calls, as bas共通処理 has it in the program.
''' </summary>
Public Module MdbAccessCommon
    ''' <summary>True for DBNull and for "".</summary>
    Public Function IsDBNullEx(ByVal Expression As Object) As Boolean
        If IsDBNull(Expression) Then Return True
        If TypeName(Expression) = "String" AndAlso Expression = "" Then Return True
        Return False
    End Function
End Module
