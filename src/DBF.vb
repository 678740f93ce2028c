Imports System.Data.Odbc

''' <summary>
''' Reads the tables of a FactuSOL company file (an Access .mdb) through the Access ODBC driver.
''' </summary>
Public Class DBF

    Private archivo As String

    Public Sub New(ByVal archivo As String)
        Me.archivo = archivo
    End Sub

    ''' <summary>
    ''' Every row of the table, in a DataTable of the table's name. Errors are left to the caller.
    ''' </summary>
    Public Function GetInfo(ByVal tabla As String) As DataTable
        Dim dt As New DataTable(tabla)
        Using cn As New OdbcConnection("Driver={Microsoft Access Driver (*.mdb)};DBQ=" & Me.archivo)
            cn.Open()
            Dim da As New OdbcDataAdapter("SELECT * FROM " & tabla, cn)
            da.Fill(dt)
            cn.Close()
        End Using
        Return dt
    End Function
End Class
