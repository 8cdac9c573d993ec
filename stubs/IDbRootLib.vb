' Replacement for the catalogue database library (IDbRootLib), which can't be had here: it loads a
' catalogue file with System.Data, numbers typed as numbers, and runs the SELECT statements that
' the dialog sends through DataView filtering, sorting and ToTable.
Namespace IDbRootLib

    Public Class DbDatabase
        Public ReadOnly Property Source As New DbSource
        Private data As DataSet
        Private dataFile As String
        Private ReadOnly results As New Dictionary(Of String, DbTableData)

        ' SELECT [DISTINCT] columns FROM table [WHERE column == 'text'] [ORDER BY columns]
        Private Shared ReadOnly selectStatement As New Regex(
            "^SELECT\s+(?<distinct>DISTINCT\s+)?(?<columns>.+?)\s+FROM\s+(?<table>\w+)" &
            "(\s+WHERE\s+(?<column>\w+)\s*==\s*'(?<text>(?:[^']|'')*)')?(\s+ORDER\s+BY\s+(?<order>.+?))?\s*$",
            RegexOptions.IgnoreCase)

        ' Runs the statement and keeps its answer under tableName; False where it can't be run.
        Public Function Query(ByVal sql As String, ByRef tableName As String) As Boolean
            Dim statement As Match = selectStatement.Match(sql)
            If Not statement.Success Then Return False
            If data Is Nothing OrElse dataFile <> Source.FilePath Then
                data = New DataSet
                data.ReadXml(Source.FilePath, XmlReadMode.InferTypedSchema)
                dataFile = Source.FilePath
            End If
            Dim table As DataTable = data.Tables(statement.Groups("table").Value)
            If table Is Nothing Then Return False
            Dim columns As String() = statement.Groups("columns").Value.Split(","c).Select(Function(c) c.Trim()).ToArray()
            Try
                Dim view As New DataView(table)
                ' A filter's text doubles its quotes as SQL does.
                If statement.Groups("column").Success Then view.RowFilter = statement.Groups("column").Value & " = '" & statement.Groups("text").Value & "'"
                view.Sort = statement.Groups("order").Value
                results(table.TableName) = New DbTableData(view.ToTable(statement.Groups("distinct").Success, columns))
            Catch ex As Exception When TypeOf ex Is DataException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is IndexOutOfRangeException
                ' A column that the table lacks.
                Return False
            End Try
            tableName = table.TableName
            Return True
        End Function

        Public Function TableDataByName(ByVal name As String) As DbTableData
            Return results(name)
        End Function
    End Class

    Public Class DbSource
        Public Property FilePath As String
    End Class

    Public Class DbTableData
        Private ReadOnly table As DataTable

        Friend Sub New(ByVal table As DataTable)
            Me.table = table
        End Sub

        Public ReadOnly Property RowsCount As Integer
            Get
                Return table.Rows.Count
            End Get
        End Property

        Public Function Row(ByVal i As Integer) As DbRow
            Return New DbRow With {.fields = table.Rows(i)}
        End Function
    End Class

    Public Class DbRow
        Friend fields As DataRow

        Public Function FieldByIndex(ByVal j As Integer) As DbField
            Return New DbField With {.Value = fields(j)}
        End Function
    End Class

    Public Class DbField
        Public Property Value As Object
    End Class

End Namespace
