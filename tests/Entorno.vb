Imports System.Globalization

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the SQL Server stand-in in this process, and the form pointed at it.
''' </summary>
Friend Module Entorno

    Friend ReadOnly Archivo As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "factusol.mdb")
    Private ReadOnly servidor As SqlServer.Servidor = Iniciar()

    Private Function Iniciar() As SqlServer.Servidor
        Dim s As New SqlServer.Servidor(0, Path.Combine(Path.GetTempPath(), "siga-tests-" & Guid.NewGuid().ToString("N")), "migra", "secreto")
        s.Iniciar()
        Return s
    End Function

    ''' <summary>
    ''' The main form, opened, pointed at a new SIGA database in the stand-in, with the FactuSOL file loaded
    ''' through "Cargar Información" when a path is given.
    ''' </summary>
    Friend Function NuevoMigrador(Optional ByVal carpeta As String = Nothing) As Migrador
        Dim frm As New Migrador()
        frm.Show()
        frm.txtServidor.Text = "127.0.0.1," & servidor.Puerto
        frm.txtUsuario.Text = "migra"
        frm.txtClave.Text = "secreto"
        frm.txtBaseFinal.Text = "SIGA" & Guid.NewGuid().ToString("N")
        If carpeta IsNot Nothing Then
            frm.txtCarpeta.Text = carpeta
            frm.btnCargarInfo.PerformClick()
        End If
        Return frm
    End Function

    ''' <summary>
    ''' The rows that the form's own GetDataTable reads from SIGA, each as its values joined by "|" (NULL for null).
    ''' </summary>
    Friend Function Filas(ByVal frm As Migrador, ByVal sql As String) As String()
        Dim resultado As New List(Of String)
        For Each fila As DataRow In frm.GetDataTable(sql).Rows
            resultado.Add(String.Join("|", Array.ConvertAll(fila.ItemArray, _
                Function(v) If(IsDBNull(v), "NULL", Convert.ToString(v, CultureInfo.InvariantCulture)))))
        Next
        Return resultado.ToArray()
    End Function
End Module
