''' <summary>
''' The Destinatario data set of DataSet152 under the names DataForm3, DataForm80 and Form11 give it.
''' </summary>
Public Class a10
    Inherits DataSet152
End Class

Public Class a30
    Inherits DataSet152
End Class

Public Class DataSet12
    Inherits DataSet152
End Class
