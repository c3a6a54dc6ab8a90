Imports System.Runtime.CompilerServices

''' <summary>
''' Turns a LINQ query's rows (anonymous types included) into a DataTable: one column per public property, in the
''' order the Select names them, values kept as they are (DBNull included). The framework's own CopyToDataTable
''' takes only DataRow sequences.
''' </summary>
Public Module CustomLINQtoDataSetMethods

    <Extension()>
    Public Function CopyToDataTable(Of T)(ByVal source As IEnumerable(Of T)) As DataTable
        Dim dt As New DataTable
        Dim props = GetType(T).GetProperties()
        For Each p In props
            Dim colType = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
            dt.Columns.Add(p.Name, colType)
        Next
        For Each item In source
            Dim dr = dt.NewRow()
            For Each p In props
                Dim v = p.GetValue(item, Nothing)
                dr(p.Name) = If(v, DBNull.Value)
            Next
            dt.Rows.Add(dr)
        Next
        Return dt
    End Function

End Module
