''' <summary>
''' Loads the sample FactuSOL file through the form and checks, grid by grid, the source table's
''' name, its row count, its expected columns and the count shown on the tab's status strip;
''' Verificar does the checks for one grid. A second test loads with an empty path and expects no
''' tables, no grid data and migration disabled. The last test expects DBF.GetInfo to throw both for
''' a text file given as the database and for a table the file lacks, since DBF leaves those errors
''' to its caller.
''' </summary>
Public Class CargaTests

    <Fact>
    Public Sub CargarInformacionLlenaCadaPestaniaConSuTablaYSuCuenta()
        Using frm As Migrador = NuevoMigrador(Archivo)
            Verificar(frm.dgvRubros, "F_SEC", 3, "CODSEC", "DESSEC")
            Verificar(frm.dgvSubRubros, "F_FAM", 4, "CODFAM", "DESFAM", "SECFAM")
            Verificar(frm.dgvMarca, "F_FTE", 3, "CODFTE", "NOMFTE")
            Verificar(frm.dgvProductos, "F_ART", 4, "CODART", "DESART", "FAMART", "FTEART", "PCOART", "PESART")
            Verificar(frm.dgvListaPrecio, "F_LTA", 2, "CODLTA", "DESLTA", "MARLTA")
            Verificar(frm.dgvLocalidades, "F_POS", 3, "CODPOS", "POBPOS", "PROPOS")
            Verificar(frm.dgvClientes, "F_CLI", 3, "CODCLI", "NOFCLI", "DOMCLI", "CPOCLI", "NIFCLI", "TELCLI")
            Verificar(frm.dgvProveedores, "F_PRO", 2, "CODPRO", "NOFPRO", "DOMPRO", "CPOPRO", "NIFPRO", "TELPRO")
            ' An accented name from the Access file must come through unchanged.
            Assert.Equal("Córdoba", CType(frm.dgvLocalidades.DataSource, DataTable).Rows(2)("POBPOS"))
            Assert.True(frm.btnMigrarDatos.Enabled)
        End Using
    End Sub

    Private Sub Verificar(ByVal grilla As DataGridView, ByVal tabla As String, ByVal registros As Integer, ByVal ParamArray columnas() As String)
        Dim dt As DataTable = CType(grilla.DataSource, DataTable)
        Assert.Equal(tabla, dt.TableName)
        Assert.Equal(registros, dt.Rows.Count)
        For Each columna As String In columnas
            Assert.True(dt.Columns.Contains(columna), tabla & " sin " & columna)
        Next
        ' The tab's count label: the last item of its status strip
        Assert.Equal(registros & " Registros", grilla.Parent.Controls.OfType(Of StatusStrip)().Single().Items(2).Text)
    End Sub

    <Fact>
    Public Sub SinArchivoNoCargaNada()
        ' An empty path, unlike Nothing, still fills txtCarpeta and clicks Cargar Información, so
        ' the form itself must decline to load.
        Using frm As Migrador = NuevoMigrador("")
            Assert.Equal(0, frm.DSMigrador.Tables.Count)
            Assert.Null(frm.dgvRubros.DataSource)
            Assert.False(frm.btnMigrarDatos.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DBFFallaConUnArchivoQueNoEsAccessYConUnaTablaQueNoEsta()
        Dim texto As String = Path.GetTempFileName()
        File.WriteAllText(texto, "esto no es un archivo de Access")
        Assert.ThrowsAny(Of Exception)(Function() New DBF(texto).GetInfo("F_SEC"))
        Assert.ThrowsAny(Of Exception)(Function() New DBF(Archivo).GetInfo("F_NOESTA"))
    End Sub
End Class
