Imports System.Globalization

''' <summary>
''' Typed data set of the Archivio table: ID, an auto-numbered key, then Categoria, Destinatario,
''' Locazione and Oggetto. a12, a150, DataSet150, DataSet7 and DataSet9 are the same data set under
''' the names other forms give it.
''' </summary>
Public Class DataSet1
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet1"
        Me.Namespace = "http://www.tempuri.org/DataSet1.xsd"
        Me.Locale = New CultureInfo("it-IT")
        Me.CaseSensitive = False
        Me.Tables.Add(New ArchivioDataTable)
    End Sub

    Public Class ArchivioDataTable
        Inherits DataTable

        Friend Sub New()
            MyBase.New("Archivio")
            Dim columnID As New DataColumn("ID", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(columnID)
            For Each name As String In New String() {"Categoria", "Destinatario", "Locazione", "Oggetto"}
                Me.Columns.Add(New DataColumn(name, GetType(String), Nothing, MappingType.Element))
            Next
            ' The key lets a second fill refresh the rows already loaded instead of adding them again.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {columnID}, True))
            columnID.AutoIncrement = True
            columnID.AllowDBNull = False
        End Sub

        Protected Overrides Function CreateInstance() As DataTable
            Return New ArchivioDataTable
        End Function
    End Class
End Class

Public Class a12
    Inherits DataSet1
End Class

Public Class a150
    Inherits DataSet1
End Class

Public Class DataSet150
    Inherits DataSet1
End Class

Public Class DataSet7
    Inherits DataSet1
End Class

Public Class DataSet9
    Inherits DataSet1
End Class
