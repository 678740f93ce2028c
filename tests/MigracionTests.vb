Imports System.Data.SqlClient

Public Class MigracionTests

    ''' <summary>
    ''' Checks that the progress bar finished: its Maximum and its Value both equal the number of
    ''' rows the last migration handled.
    ''' </summary>
    Private Sub VerificarBarra(ByVal frm As Migrador, ByVal filas As Integer)
        Assert.Equal(filas, frm.pgb.Maximum)
        Assert.Equal(filas, frm.pgb.Value)
    End Sub

    <Fact>
    Public Sub MigrarDatosEnLaPestaniaMarcaMigraLosFabricantes()
        Using frm As Migrador = NuevoMigrador(Archivo)
            frm.tbcPrincipal.SelectedTab = frm.tbpMarca
            frm.btnMigrarDatos.PerformClick()
            ' The expected rows list the selected columns in order, joined by "|". The apostrophe
            ' in O'Hara checks that text containing a quote is stored unchanged.
            Assert.Equal({"1|Royal Canin|1", "2|Purina|2", "3|O'Hara|3"}, Filas(frm, "SELECT idMarca, Descripcion, IdMarcaAnterior FROM Marcas"))
            VerificarBarra(frm, 3)
        End Using
    End Sub

    <Fact>
    Public Sub RubrosCategoriasYSubRubrosConSeccionDesconocidaEnElRubroMigrador()
        Using frm As Migrador = NuevoMigrador(Archivo)
            frm.MigrarRubros()
            ' Rubro 1 is the extra "Migrador" rubro, with NULL as its former code. Each migrated
            ' rubro follows it with its former code kept, so its id is one higher than its
            ' position in the source.
            Assert.Equal({"1|Migrador|NULL", "2|Alimentos|ALI", "3|Accesorios|ACC", "4|Higiene y Estética|HIG"}, _
                         Filas(frm, "SELECT idRubro, Descripcion, IdRubroAnterior FROM Rubros"))
            frm.MigrarCategorias()
            Assert.Equal({"Alimentos|ALI", "Accesorios|ACC", "Higiene y Estética|HIG"}, _
                         Filas(frm, "SELECT Descripcion, IdCategoriaAnterior FROM Categorias"))
            frm.MigrarSubRubros()
            ' "Varios" falls back to rubro 1, the "Migrador" rubro, because its section matches no
            ' migrated rubro.
            Assert.Equal({"2|Alimento perros|PER", "2|Alimento gatos|GAT", "3|Collares y correas|COL", "1|Varios|VAR"}, _
                         Filas(frm, "SELECT idRubro, Descripcion, IdSubRubroAnterior FROM SubRubros"))
            ' The bar reflects only the last call, here the four subrubros.
            VerificarBarra(frm, 4)
        End Using
    End Sub

    ''' <summary>
    ''' Rubros, SubRubros and Marcas first, as the products link to them by their former codes.
    ''' </summary>
    Private Function ConRubrosYMarcas() As Migrador
        Dim frm As Migrador = NuevoMigrador(Archivo)
        frm.MigrarRubros()
        frm.MigrarSubRubros()
        frm.MigrarMarcas()
        Return frm
    End Function

    <Fact>
    Public Sub SoloProductosLosEnlazaSinListasNiPrecios()
        Using frm As Migrador = ConRubrosYMarcas()
            frm.rdbProductos.Checked = True
            frm.MigrarProductos()
            ' "Producto sin familia" gets rubro 1 and NULL subrubro and marca, so a product with
            ' no links is still migrated.
            Assert.Equal({"Royal Canin Adulto 15 kg|2|1|1|45000.5|RC15", "Cat Chow 3 kg|2|2|2|9800|PU3", _
                          "Collar nylon 'M'|3|3|3|1200|COL1", "Producto sin familia|1|NULL|NULL|100|SUELTO"}, _
                         Filas(frm, "SELECT Descripcion, idRubro, idSubRubro, idMarca, PrecioCosto, IdProductoAnterior FROM Productos"))
            ' With only rdbProductos checked, no price lists or prices are written.
            Assert.Empty(Filas(frm, "SELECT * FROM ListasPrecios"))
            Assert.Empty(Filas(frm, "SELECT * FROM ProductosPrecios"))
            VerificarBarra(frm, 4)
        End Using
    End Sub

    <Fact>
    Public Sub TodoMigraProductosListasYPreciosRedondeados()
        Using frm As Migrador = ConRubrosYMarcas()
            ' rdbProductosYRelacionados is the option checked by default, so the full migration
            ' runs without touching the radio buttons.
            Assert.True(frm.rdbProductosYRelacionados.Checked)
            frm.MigrarProductos()
            Assert.Equal(4, Filas(frm, "SELECT * FROM Productos").Length)
            Assert.Equal({"1|General|30|1", "2|Mayorista|12.5|2"}, _
                         Filas(frm, "SELECT idListaPrecio, Descripcion, Margen, IdListaPrecioAnterior FROM ListasPrecios"))
            ' Each price is cost times (1 + margin / 100), rounded to two decimals. For example,
            ' 45000.5 × 1.125 = 50625.5625, which is stored as 50625.56, and 9800 × 1.30 = 12740.
            Assert.Equal({"1|1|58500.65", "1|2|50625.56", "2|1|12740", "2|2|11025", "3|1|1560", "3|2|1350", "4|1|130", "4|2|112.5"}, _
                         Filas(frm, "SELECT idProducto, idListaPrecio, Precio FROM ProductosPrecios ORDER BY idProducto, idListaPrecio"))
            VerificarBarra(frm, 4)
        End Using
    End Sub

    <Fact>
    Public Sub SoloTamanioPoneElPesoEnKGSinAgregarProductos()
        Using frm As Migrador = ConRubrosYMarcas()
            frm.rdbProductos.Checked = True
            frm.MigrarProductos()
            ' The second run, with the sizes-only option, must update the four existing products
            ' rather than insert copies, since the query below expects exactly four rows.
            frm.rdbProductosSoloTamaniosKG.Checked = True
            frm.MigrarProductos()
            ' Each product gets a size and the unit KG. A product whose source gives no size, such
            ' as SUELTO, gets 0.
            Assert.Equal({"RC15|15|KG", "PU3|3|KG", "COL1|0.25|KG", "SUELTO|0|KG"}, _
                         Filas(frm, "SELECT IdProductoAnterior, Tamanio, UnidadMedida FROM Productos"))
            VerificarBarra(frm, 4)
        End Using
    End Sub

    <Fact>
    Public Sub ClientesYProveedoresSeEnlazanASuLocalidadPorCodigoPostal()
        Using frm As Migrador = NuevoMigrador(Archivo)
            frm.MigrarLocalidades()
            Assert.Equal({"1|La Plata|1900|Buenos Aires", "2|Mar del Plata|7600|Buenos Aires", "3|Córdoba|5000|Córdoba"}, _
                         Filas(frm, "SELECT idLocalidad, Descripcion, CodigoPostal, Provincia FROM Localidades"))
            frm.MigrarClientes()
            ' Localities are migrated first because clients are matched to them by postal code. A
            ' client whose postal code matches no locality gets a NULL idLocalidad, and a missing
            ' phone stays NULL.
            Assert.Equal({"María Pérez|Calle 7 1234|1|27-12345678-9|221-4556677|1", _
                          "Veterinaria D'Angelo|Av. Colón 55|2|30-70707070-1|NULL|2", _
                          "Juan Sin Postal|Ruta 2 km 40|NULL|20-11111111-2|2241-400100|3"}, _
                         Filas(frm, "SELECT RazonSocial, Direccion, idLocalidad, CUIT, Telefono, IdClienteAnterior FROM Clientes"))
            VerificarBarra(frm, 3)
            frm.MigrarProveedores()
            Assert.Equal({"Distribuidora Sur SA|Diagonal 74 100|1|30-55555555-5|221-4000000|1", _
                          "Mascotas Mayorista SRL|Bv. San Juan 900|3|30-66666666-6|351-4111111|2"}, _
                         Filas(frm, "SELECT RazonSocial, Direccion, idLocalidad, CUIT, Telefono, IdProveedorAnterior FROM Proveedores"))
            ' After proveedores the bar shows 2, not 3, because each migration resets it to its
            ' own row count.
            VerificarBarra(frm, 2)
        End Using
    End Sub

    <Fact>
    Public Sub ExecuteYGetDataTableCorrenConLosParametrosCargadosAntes()
        ' This migrator is built without the data file, so it starts with only the "Migrador"
        ' rubro.
        Using frm As Migrador = NuevoMigrador()
            For Each descripcion As String In {"Perros", "Gatos"}
                ' The parameter is loaded again on each pass, before every Execute, so each insert
                ' uses its own value.
                frm.LoadParameter("@Descripcion", ParameterDirection.Input, DbType.String, descripcion)
                frm.Execute("INSERT INTO Rubros (Descripcion) VALUES (@Descripcion)", CommandType.Text)
            Next
            frm.LoadParameter("@Descripcion", ParameterDirection.Input, DbType.String, "Gatos")
            ' "Gatos" gets id 3 because the "Migrador" rubro already holds id 1 and "Perros" took
            ' id 2.
            Assert.Equal({"3"}, Filas(frm, "SELECT idRubro FROM Rubros WHERE Descripcion = @Descripcion"))
            Assert.Equal({"Migrador", "Perros", "Gatos"}, Filas(frm, "SELECT Descripcion FROM Rubros"))
        End Using
    End Sub

    <Fact>
    Public Sub UnaClaveEquivocadaTerminaEnSqlException()
        Using frm As Migrador = NuevoMigrador(Archivo)
            ' A wrong password makes the first database call fail. The migration raises a
            ' SqlException and does not swallow it.
            frm.txtClave.Text = "equivocada"
            Dim ex As SqlException = Assert.Throws(Of SqlException)(Sub() frm.MigrarRubros())
            Assert.Equal("Login failed for user 'migra'.", ex.Errors(0).Message)
        End Using
    End Sub
End Class
