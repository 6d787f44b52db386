Imports System.Runtime.CompilerServices

Public Module general

    ''' <summary>
    ''' A DataTable with a column per property of the rows' type, named as the property.
    ''' </summary>
    <Extension()>
    Public Function ToDataTable(Of T)(ByVal rows As IEnumerable(Of T)) As DataTable
        Dim table As New DataTable
        Dim properties = GetType(T).GetProperties()
        For Each p In properties
            table.Columns.Add(p.Name, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
        Next
        For Each item In rows
            table.Rows.Add(properties.Select(Function(p) If(p.GetValue(item), DBNull.Value)).ToArray)
        Next
        Return table
    End Function

End Module
