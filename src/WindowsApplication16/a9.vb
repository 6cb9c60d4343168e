Imports System.Globalization

''' <summary>
''' Typed data set of the Categoria table: one text column, Categoria, which is its key. DataSet2,
''' DataSet13 and DataSet151 are the same data set under the names other forms give it.
''' </summary>
Public Class a9
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "a9"
        Me.Namespace = "http://www.tempuri.org/a9.xsd"
        Me.Locale = New CultureInfo("it-IT")
        Me.CaseSensitive = False
        Me.Tables.Add(New CategoriaDataTable)
    End Sub

    Public Class CategoriaDataTable
        Inherits DataTable

        Friend Sub New()
            MyBase.New("Categoria")
            Dim columnCategoria As New DataColumn("Categoria", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(columnCategoria)
            ' The key lets a second fill refresh the rows already loaded instead of adding them again.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {columnCategoria}, True))
            columnCategoria.AllowDBNull = False
        End Sub

        Protected Overrides Function CreateInstance() As DataTable
            Return New CategoriaDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CategoriaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(CategoriaRow)
        End Function
    End Class

    Public Class CategoriaRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class

Public Class DataSet2
    Inherits a9
End Class

Public Class DataSet13
    Inherits a9
End Class

Public Class DataSet151
    Inherits a9
End Class
