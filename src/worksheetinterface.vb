''' <summary>
''' Holds the sheet that displayWorksheet reads as a DataTable whose columns are named by their
''' numbers, and binds it to the grid.
''' </summary>
Public Class worksheetinterface
    Private sheet As New DataTable

    Public Sub add_column(ByVal number As Integer)
        sheet.Columns.Add(number.ToString, GetType(String))
    End Sub

    ''' <summary>
    ''' A field left Nothing stays DBNull.
    ''' </summary>
    Public Sub add_row(ByVal fields() As String)
        sheet.Rows.Add(fields)
    End Sub

    Public Sub link(ByVal grid As DataGrid, ByVal lastColumn As Integer)
        grid.DataSource = sheet
    End Sub
End Class
