''' <summary>
''' The form's DataSet: it holds whatever tables DBF returns, merged by name.
''' </summary>
Public Class DSMigrador
    Inherits DataSet
End Class
