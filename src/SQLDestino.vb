Imports System.Data.SqlClient

''' <summary>
''' Writes the FactuSOL tables into SIGA's, one statement per source row, and moves the form's
''' progress bar along the rows.
''' </summary>
Public Class SQLDestino

    ''' <summary>
    ''' Migrar opens and closes this one connection once per table; Ejecutar and GetId use it
    ''' without opening it, so they work only inside a Migrar callback.
    ''' </summary>
    Private myConnection As SqlConnection
    ''' <summary>
    ''' Migrar resets the bar for every table, so it shows progress through the current table only.
    ''' </summary>
    Private pgb As ProgressBar
    ''' <summary>
    ''' The form is read only by MigrarProductos, for the state of its radio buttons.
    ''' </summary>
    Private frm As Migrador

    Public Sub New(ByVal cadena As String, ByVal pgb As ProgressBar, ByVal frm As Migrador)
        Me.myConnection = New SqlConnection(cadena)
        Me.pgb = pgb
        Me.frm = frm
    End Sub

    ''' <summary>
    ''' Each section keeps its FactuSOL code in IdRubroAnterior, and MigrarSubRubros later finds the
    ''' new Rubro by that code.
    ''' </summary>
    Public Sub MigrarRubros(ByVal dt As DataTable)
        Migrar(dt, Sub(fila) Ejecutar("INSERT INTO Rubros (Descripcion, IdRubroAnterior) VALUES (@Descripcion, @IdRubroAnterior)", _
                                      "@Descripcion", fila("DESSEC"), "@IdRubroAnterior", fila("CODSEC")))
    End Sub

    ''' <summary>
    ''' The same DESSEC and CODSEC columns as in MigrarRubros are read, so a sections table written
    ''' here becomes the same list of categories.
    ''' </summary>
    Public Sub MigrarCategorias(ByVal dt As DataTable)
        Migrar(dt, Sub(fila) Ejecutar("INSERT INTO Categorias (Descripcion, IdCategoriaAnterior) VALUES (@Descripcion, @IdCategoriaAnterior)", _
                                      "@Descripcion", fila("DESSEC"), "@IdCategoriaAnterior", fila("CODSEC")))
    End Sub

    ''' <summary>
    ''' Rubros must already be migrated, or every lookup falls back to Rubro 1. A family whose
    ''' SECFAM is in dtRubros but was never inserted into Rubros also gets 1.
    ''' </summary>
    Public Sub MigrarSubRubros(ByVal dtSubRubros As DataTable, ByVal dtRubros As DataTable)
        Migrar(dtSubRubros, Sub(fila)
                                '1-Rubro por defecto "Migrador", when the family's section is not among the loaded ones
                                Dim idRubro As Object = 1
                                ' Quotes are doubled so that the DataTable.Select filter stays
                                ' valid. For example, SECFAM A'1 becomes CODSEC = 'A''1'.
                                If dtRubros.Select("CODSEC = '" & Replace(fila("SECFAM").ToString, "'", "''") & "'").Length > 0 Then
                                    idRubro = GetId("SELECT idRubro FROM Rubros WHERE IdRubroAnterior = @codigo", fila("SECFAM"), 1)
                                End If
                                Ejecutar("INSERT INTO SubRubros (idRubro, Descripcion, IdSubRubroAnterior) VALUES (@idRubro, @Descripcion, @IdSubRubroAnterior)", _
                                         "@idRubro", idRubro, "@Descripcion", fila("DESFAM"), "@IdSubRubroAnterior", fila("CODFAM"))
                            End Sub)
    End Sub

    Public Sub MigrarMarcas(ByVal dt As DataTable)
        Migrar(dt, Sub(fila) Ejecutar("INSERT INTO Marcas (Descripcion, IdMarcaAnterior) VALUES (@Descripcion, @IdMarcaAnterior)", _
                                      "@Descripcion", fila("NOMFTE"), "@IdMarcaAnterior", fila("CODFTE")))
    End Sub

    ''' <summary>
    ''' No FactuSOL code is kept here. MigrarPersonas later finds a Localidad only by CodigoPostal,
    ''' and with repeated postal codes it takes whichever row the query returns first.
    ''' </summary>
    Public Sub MigrarLocalidades(ByVal dt As DataTable)
        Migrar(dt, Sub(fila) Ejecutar("INSERT INTO Localidades (Descripcion, CodigoPostal, Provincia) VALUES (@Descripcion, @CodigoPostal, @Provincia)", _
                                      "@Descripcion", fila("POBPOS"), "@CodigoPostal", fila("CODPOS"), "@Provincia", fila("PROPOS")))
    End Sub

    ''' <summary>
    ''' MigrarPersonas builds the source column names from the suffix, for example "CPO" &amp; "CLI"
    ''' gives CPOCLI.
    ''' </summary>
    Public Sub MigrarCliente(ByVal dt As DataTable)
        MigrarPersonas(dt, "Clientes", "IdClienteAnterior", "CLI")
    End Sub

    Public Sub MigrarProveedores(ByVal dt As DataTable)
        MigrarPersonas(dt, "Proveedores", "IdProveedorAnterior", "PRO")
    End Sub

    ''' <summary>
    ''' By the choice on the Productos tab: the articles alone, the articles with the price lists and
    ''' each article's price in each list, or only the size and unit of the articles already migrated.
    ''' </summary>
    Public Sub MigrarProductos(ByVal dtProductos As DataTable, ByVal dtListaPrecio As DataTable)
        ' Only existing products are updated, matched on IdProductoAnterior, and the unit is
        ' always set to KG. A code that was never migrated updates no row.
        If frm.rdbProductosSoloTamaniosKG.Checked Then
            Migrar(dtProductos, Sub(fila) Ejecutar("UPDATE Productos SET Tamanio = @Tamanio, UnidadMedida = 'KG' WHERE IdProductoAnterior = @IdProductoAnterior", _
                                                   "@Tamanio", fila("PESART"), "@IdProductoAnterior", fila("CODART")))
            Exit Sub
        End If

        Migrar(dtProductos, Sub(fila)
                                ' SubRubros and Marcas must be migrated first, or both ids go in
                                ' as NULL.
                                Dim idSubRubro As Object = GetId("SELECT idSubRubro FROM SubRubros WHERE IdSubRubroAnterior = @codigo", fila("FAMART"), DBNull.Value)
                                ' The Rubro comes from the product's SubRubro, not from the
                                ' article. With a NULL idSubRubro the comparison matches no row,
                                ' so the Rubro falls back to 1.
                                Dim idRubro As Object = GetId("SELECT idRubro FROM SubRubros WHERE idSubRubro = @codigo", idSubRubro, 1)
                                Dim idMarca As Object = GetId("SELECT idMarca FROM Marcas WHERE IdMarcaAnterior = @codigo", fila("FTEART"), DBNull.Value)
                                Ejecutar("INSERT INTO Productos (Descripcion, idRubro, idSubRubro, idMarca, PrecioCosto, IdProductoAnterior) VALUES (@Descripcion, @idRubro, @idSubRubro, @idMarca, @PrecioCosto, @IdProductoAnterior)", _
                                         "@Descripcion", fila("DESART"), "@idRubro", idRubro, "@idSubRubro", idSubRubro, "@idMarca", idMarca, _
                                         "@PrecioCosto", fila("PCOART"), "@IdProductoAnterior", fila("CODART"))
                            End Sub)

        If frm.rdbProductosYRelacionados.Checked Then
            Dim idListas As New Dictionary(Of DataRow, Object)
            ' Each list's new id is fetched right after its insert and keyed by the source
            ' DataRow, so the loop below can find it for the same row of dtListaPrecio.
            Migrar(dtListaPrecio, Sub(lista)
                                      Ejecutar("INSERT INTO ListasPrecios (Descripcion, Margen, IdListaPrecioAnterior) VALUES (@Descripcion, @Margen, @IdListaPrecioAnterior)", _
                                               "@Descripcion", lista("DESLTA"), "@Margen", lista("MARLTA"), "@IdListaPrecioAnterior", lista("CODLTA"))
                                      idListas(lista) = GetId("SELECT idListaPrecio FROM ListasPrecios WHERE IdListaPrecioAnterior = @codigo", lista("CODLTA"), DBNull.Value)
                                  End Sub)
            Migrar(dtProductos, Sub(fila)
                                    ' The product id is looked up again by CODART, because the
                                    ' inserts above do not return ids.
                                    Dim idProducto As Object = GetId("SELECT idProducto FROM Productos WHERE IdProductoAnterior = @codigo", fila("CODART"), DBNull.Value)
                                    For Each lista As DataRow In dtListaPrecio.Rows
                                        ' The price is the cost raised by the list's margin
                                        ' percentage. For example, PCOART 100 and MARLTA 30 give
                                        ' 100 × 1.30 = 130. PCOART 12.34 and MARLTA 15 give
                                        ' 14.191, which rounds to 14.19. A null cost or margin
                                        ' makes CDbl throw, which stops the table part-way.
                                        Ejecutar("INSERT INTO ProductosPrecios (idProducto, idListaPrecio, Precio) VALUES (@idProducto, @idListaPrecio, @Precio)", _
                                                 "@idProducto", idProducto, _
                                                 "@idListaPrecio", idListas(lista), _
                                                 "@Precio", Math.Round(CDbl(fila("PCOART")) * (1 + CDbl(lista("MARLTA")) / 100), 2))
                                    Next
                                End Sub)
        End If
    End Sub

    ''' <summary>
    ''' The table and column names are concatenated into the SQL, so they must come from the callers
    ''' and never from the data. A postal code with no Localidad leaves idLocalidad NULL.
    ''' </summary>
    Private Sub MigrarPersonas(ByVal dt As DataTable, ByVal tabla As String, ByVal idAnterior As String, ByVal sufijo As String)
        Migrar(dt, Sub(fila)
                       Dim idLocalidad As Object = GetId("SELECT idLocalidad FROM Localidades WHERE CodigoPostal = @codigo", fila("CPO" & sufijo), DBNull.Value)
                       Ejecutar("INSERT INTO " & tabla & " (RazonSocial, Direccion, idLocalidad, CUIT, Telefono, " & idAnterior & ") VALUES (@RazonSocial, @Direccion, @idLocalidad, @CUIT, @Telefono, @IdAnterior)", _
                                "@RazonSocial", fila("NOF" & sufijo), "@Direccion", fila("DOM" & sufijo), "@idLocalidad", idLocalidad, _
                                "@CUIT", fila("NIF" & sufijo), "@Telefono", fila("TEL" & sufijo), "@IdAnterior", fila("COD" & sufijo))
                   End Sub)
    End Sub

    ''' <summary>
    ''' Runs porFila on each row with the connection open, the progress bar counting the rows, and
    ''' closes the connection at the end, also on error.
    ''' </summary>
    Private Sub Migrar(ByVal dt As DataTable, ByVal porFila As Action(Of DataRow))
        ' There is no transaction. If porFila throws, the loop stops, rows already written stay in
        ' SIGA, and Finally still closes the connection.
        Try
            myConnection.Open()
            ' An empty table sets Maximum to 0 and runs no callback.
            pgb.Maximum = dt.Rows.Count
            pgb.Value = 0
            For Each fila As DataRow In dt.Rows
                porFila(fila)
                pgb.Value += 1
            Next
        Finally
            myConnection.Close()
        End Try
    End Sub

    Private Function Comando(ByVal sql As String, ByVal parametros() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, myConnection)
        ' The arguments come in name, value pairs. An odd count makes parametros(i + 1) go out of
        ' range.
        For i As Integer = 0 To parametros.Length - 1 Step 2
            ' AddWithValue infers the SQL type from the value, and DBNull.Value is sent as NULL.
            cmd.Parameters.AddWithValue(CStr(parametros(i)), parametros(i + 1))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Runs the statement with its parameters given as name, value, name, value...
    ''' </summary>
    Private Sub Ejecutar(ByVal sql As String, ByVal ParamArray parametros() As Object)
        Comando(sql, parametros).ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' The first column of the first row that the lookup by @codigo finds, else porDefecto.
    ''' </summary>
    Private Function GetId(ByVal sql As String, ByVal codigo As Object, ByVal porDefecto As Object) As Object
        ' ExecuteScalar gives Nothing when no row matches and DBNull when the first value is NULL;
        ' both yield porDefecto. Any further rows are ignored.
        Dim id As Object = Comando(sql, New Object() {"@codigo", codigo}).ExecuteScalar()
        If id Is Nothing OrElse IsDBNull(id) Then Return porDefecto
        Return id
    End Function
End Class
