' Loads tables from DBF files into a DataSet, shows them in grids, and migrates the grid on the
' selected tab into a SQL Server database through SQLDestino. The user first picks a file, then
' loads it. Loading fills DSMigrador, binds the grids and enables migration. Each migrate click
' builds a new SQLDestino from the connection text boxes, the progress bar and this form.
' LoadParameter, Execute and GetDataTable share one connection and one pending command: parameters
' are loaded first, then Execute or GetDataTable consumes the command and clears it.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class Migrador

    ''' <summary>
    ''' The SqlClient factory creates every connection, command, parameter and adapter below, so the
    ''' helpers are written against the generic Data.Common types.
    ''' </summary>
    Dim myProvider As Data.Common.DbProviderFactory = Data.Common.DbProviderFactories.GetFactory("System.Data.SqlClient")
    ''' <summary>
    ''' One connection for the form's lifetime; Execute and GetDataTable open it on demand, and only
    ''' GetDataTable closes it.
    ''' </summary>
    Dim myConnection As Data.Common.DbConnection = myProvider.CreateConnection
    ''' <summary>
    ''' When set, it is attached to every command run by Execute and GetDataTable.
    ''' </summary>
    Dim myTransaction As Data.Common.DbTransaction
    ''' <summary>
    ''' Pending command shared by LoadParameter, Execute and GetDataTable; Nothing means the next
    ''' call starts a fresh one.
    ''' </summary>
    Dim myCommand As Data.Common.DbCommand
    Dim myCommandSQL As Data.Common.DbCommand
    Dim myCommandODBC As Data.Common.DbCommand

    Private Sub Migrador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = Me.Text & " - Version: " & My.Application.Info.Version.ToString

        ' Clones the current culture and overrides its number and date formats, giving a dot
        ' decimal, comma grouping and two decimals; e.g. 1234.5 formatted as N gives 1,234.50.
        Dim sNewCultureInfo As System.Globalization.CultureInfo = _
            System.Globalization.CultureInfo.CurrentCulture.Clone
        ' False builds the culture without the user's regional overrides, so the separators start
        ' from the culture's defaults before being replaced.
        Dim sNewNumberFormatInfo As System.Globalization.NumberFormatInfo = _
            New System.Globalization.CultureInfo( _
                System.Globalization.CultureInfo.CurrentCulture.ToString, _
                        False).NumberFormat
        sNewNumberFormatInfo.NumberDecimalSeparator = "."
        sNewNumberFormatInfo.NumberGroupSeparator = ","
        sNewNumberFormatInfo.NumberDecimalDigits = 2
        sNewNumberFormatInfo.CurrencyDecimalDigits = 2
        sNewNumberFormatInfo.CurrencyDecimalSeparator = "."
        sNewNumberFormatInfo.CurrencyGroupSeparator = ","
        sNewCultureInfo.NumberFormat = sNewNumberFormatInfo

        'Para darles formato de Fecha y Hora
        sNewCultureInfo.DateTimeFormat.DateSeparator = "/"
        sNewCultureInfo.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        sNewCultureInfo.DateTimeFormat.ShortTimePattern = "HH:mm:ss"

        ' Only the current thread gets this culture.
        System.Threading.Thread.CurrentThread.CurrentCulture = sNewCultureInfo

        ' The splash is shown and refreshed so it paints, then closed at once while the form is
        ' still loading.
        My.Forms.SplashScreen1.Show()
        My.Forms.SplashScreen1.Refresh()

        My.Forms.SplashScreen1.Close()
    End Sub

    Private Sub btnMigrarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMigrarDatos.Click
        Try

            ' Each click migrates only the selected tab's table. The price-list tab has no branch
            ' here, and the tab handler disables this button there.
            If Me.tbcPrincipal.SelectedTab Is Me.tbpRubros Then
                Me.MigrarRubros()
            ElseIf tbcPrincipal.SelectedTab Is Me.tbpSubRubro Then
                Me.MigrarSubRubros()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpProductos Then
                Me.MigrarProductos()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpLocalidades Then
                Me.MigrarLocalidades()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpClientes Then
                Me.MigrarClientes()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpProveedores Then
                Me.MigrarProveedores()
            ElseIf Me.tbcPrincipal.SelectedTab Is Me.tbpMarca Then
                Me.MigrarMarcas()
            End If

        Catch ex As Exception
            ' Any migration error is shown in a message box and not rethrown, so the form stays
            ' usable.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnBuscarCarpeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCarpeta.Click
        Try
            ' The load button is enabled only after a non-empty file name is picked; cancelling
            ' leaves the previous path and button state unchanged.
            If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(FileDialog.FileName) Then
                Me.txtCarpeta.Text = FileDialog.FileName
                Me.btnCargarInfo.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnCargarInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarInfo.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Exit Sub inside Try still runs Finally, so the wait cursor is reset even when no
            ' path is set.
            If String.IsNullOrEmpty(Me.txtCarpeta.Text) Then Exit Sub
            ' Each DBF reads one named table from the chosen path and its result is merged, so a
            ' second load merges into the tables DSMigrador already holds instead of replacing
            ' them.
            Me.DSMigrador.Merge(New DBF(Me.txtCarpeta.Text).GetInfo("F_SEC"))
            Me.DSMigrador.Merge(New DBF(Me.txtCarpeta.Text).GetInfo("F_FAM"))
            Me.DSMigrador.Merge(New DBF(Me.txtCarpeta.Text).GetInfo("F_ART"))
            Me.DSMigrador.Merge(New DBF(Me.txtCarpeta.Text).GetInfo("F_CLI"))
            Me.DSMigrador.Merge(New DBF(Me.txtCarpeta.Text).GetInfo("F_PRO"))
            Me.DSMigrador.Merge(New DBF(Me.txtCarpeta.Text).GetInfo("F_FTE"))
            Me.DSMigrador.Merge(New DBF(Me.txtCarpeta.Text).GetInfo("F_LTA"))
            Me.DSMigrador.Merge(New DBF(Me.txtCarpeta.Text).GetInfo("F_POS"))


            ' Grids bind to the DataSet tables by name. The price-list table is only displayed
            ' here, but it is also passed to the product migration.
            Me.dgvRubros.DataSource = Me.DSMigrador.Tables("F_SEC")
            Me.dgvSubRubros.DataSource = Me.DSMigrador.Tables("F_FAM")
            Me.dgvProductos.DataSource = Me.DSMigrador.Tables("F_ART")
            Me.dgvLocalidades.DataSource = Me.DSMigrador.Tables("F_POS")
            Me.dgvClientes.DataSource = Me.DSMigrador.Tables("F_CLI")
            Me.dgvProveedores.DataSource = Me.DSMigrador.Tables("F_PRO")
            Me.dgvMarca.DataSource = Me.DSMigrador.Tables("F_FTE")
            Me.dgvListaPrecio.DataSource = Me.DSMigrador.Tables("F_LTA")

            ' The minus one discounts the blank new-row line a grid shows when it allows adding
            ' rows; e.g. 25 records give RowCount 26 and the label reads 25 Registros.
            Me.tssRegistrosRubros.Text = (Me.dgvRubros.RowCount - 1).ToString & " Registros"
            Me.tssRegistrosSubRubros.Text = (Me.dgvSubRubros.RowCount - 1).ToString & " Registros"
            Me.tssRegistrosProductos.Text = (Me.dgvProductos.RowCount - 1).ToString & " Registros"
            Me.tssRegistrosLocalidades.Text = (Me.dgvLocalidades.RowCount - 1).ToString & " Registros"
            Me.tssRegistrosClientes.Text = (Me.dgvClientes.RowCount - 1).ToString & " Registros"
            Me.tssRegistrosProveedores.Text = (Me.dgvProveedores.RowCount - 1).ToString & " Registros"
            Me.tssRegistrosListaPrecio.Text = (Me.dgvListaPrecio.RowCount - 1).ToString & " Registros"
            Me.tssRegistrosMarca.Text = (Me.dgvMarca.RowCount - 1).ToString & " Registros"

            ' Migration is enabled only after every table above loaded without an exception.
            Me.btnMigrarDatos.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub Execute(ByVal sp As String, ByVal type As CommandType)
        Try
            'Verificar Estado de la conexión
            If (myConnection.State <> ConnectionState.Open) Then
                ' The string is only assigned while closed, since ADO.NET rejects a
                ' ConnectionString change on an open connection; an open connection is reused as
                ' is.
                myConnection.ConnectionString = GetCadenaFinal()
                myConnection.Open()
            End If
            'crear Objeto Command
            If myCommand Is Nothing Then myCommand = myProvider.CreateCommand
            'Asignar conexion a command
            myCommand.Connection = myConnection
            'Si existe transacción asignarla a command
            If Not myTransaction Is Nothing Then
                myCommand.Transaction = myTransaction
            End If
            'Asignar tipo de comando
            myCommand.CommandType = type
            myCommand.CommandText = sp
            ' The connection is left open afterwards, so consecutive Execute calls reuse it until
            ' GetDataTable closes it.
            myCommand.ExecuteNonQuery()
        Catch ex As Exception
            Throw ex
        Finally
            ' The next statement starts with a new command and the parameters loaded for it alone.
            myCommand = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Adds a parameter to the pending command, creating the command if needed. Call it before
    ''' Execute or GetDataTable, which consume and discard the command with all its parameters.
    ''' </summary>
    Public Sub LoadParameter(ByVal name As String, ByVal direction As ParameterDirection, ByVal type As Data.DbType, ByVal value As Object)
        Dim oParameter As Data.Common.DbParameter = myProvider.CreateParameter
        oParameter.ParameterName = name
        oParameter.Direction = direction
        oParameter.DbType = type
        ' A DBNull value is sent as an empty string, so these parameters never carry a database
        ' null.
        If value Is DBNull.Value Then
            value = ""
        End If
        oParameter.Value = value
        'Añadir parametro al comando
        If myCommand Is Nothing Then myCommand = myProvider.CreateCommand
        myCommand.Parameters.Add(oParameter)
    End Sub
    ''' <summary>
    ''' Runs query as text on the shared connection, keeping any parameters loaded beforehand, and
    ''' returns the first table of the result.
    ''' </summary>
    Public Function GetDataTable(ByVal query As String) As DataTable
        Dim dt As Data.DataTable
        Try
            'Verificar Estado de la Conexión
            If (myConnection.State <> ConnectionState.Open) Then
                myConnection.ConnectionString = GetCadenaFinal()
                myConnection.Open()
            End If
            'Crear objetos Command,DataApater,DataSet
            Dim myAdapter As Data.Common.DbDataAdapter = myProvider.CreateDataAdapter
            If myCommand Is Nothing Then myCommand = myProvider.CreateCommand
            Dim myDataSet As New Data.DataSet
            'Asignar Conexión a Command
            myCommand.Connection = myConnection
            'Si existe Transacción asignarla a commando
            If Not myTransaction Is Nothing Then
                myCommand.Transaction = myTransaction
            End If
            myCommand.CommandText = query
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(myDataSet)
            ' The query must return a result set; with none, this indexer throws and the exception
            ' is rethrown.
            dt = myDataSet.Tables(0)

        Catch ex As Exception
            Throw ex
        Finally
            'cerrar conexión
            myConnection.Close()
            myCommand = Nothing
        End Try
        ' Reached only on success, since any failure is rethrown from the Catch.
        Return dt
    End Function

    Public Sub MigrarMarcas()

        ' Each migration builds a new SQLDestino from the current connection fields, the shared
        ' progress bar and this form, and hands it the DataTable bound to the matching grid.
        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
        objSQLDestino.MigrarMarcas(CType(Me.dgvMarca.DataSource, DataTable))
    End Sub
    Private Function GetCadenaFinal() As String
        ' Uses SQL Server authentication from the four text boxes; e.g. server SRV and base Ventas
        ' give Data Source=SRV;Initial Catalog=Ventas; followed by the user and password.
        Return "Data Source=" & Me.txtServidor.Text & ";Initial Catalog=" & Me.txtBaseFinal.Text & ";Integrated Security=False;User Id=" & Me.txtUsuario.Text & "; Password=" & Me.txtClave.Text
    End Function

    Public Sub MigrarRubros()

        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
        objSQLDestino.MigrarRubros(CType(Me.dgvRubros.DataSource, DataTable))
    End Sub

    Public Sub MigrarSubRubros()
        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
        ' Subrubros are migrated together with the rubros table, so both grids must be loaded.
        objSQLDestino.MigrarSubRubros(CType(Me.dgvSubRubros.DataSource, DataTable), CType(Me.dgvRubros.DataSource, DataTable))
    End Sub
    Public Sub MigrarCategorias()
        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
        objSQLDestino.MigrarCategorias(CType(Me.dgvRubros.DataSource, DataTable))
    End Sub

    Private Function GetIdRubro(ByVal codigoRubro As String) As Integer
        Dim dt As DataTable

        ' Looks up the new id by the old code, doubling single quotes so the code stays inside the
        ' literal; e.g. O'B is sent as O''B.
        dt = GetDataTable(String.Format("SELECT idRubro FROM Rubros WHERE IdRubroAnterior = '{0}'", Replace(codigoRubro, "'", "''")))
        If dt.Rows.Count > 0 Then
            ' When several rows match, only the first row's id is used.
            Return Integer.Parse(dt.Rows(0)("idRubro").ToString)
        End If

        '1-Rubro por defecto "Migrador"
        Return 1
    End Function


    Public Sub MigrarProductos()

        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
        ' Products are migrated together with the price-list table loaded from F_LTA.
        objSQLDestino.MigrarProductos(CType(Me.dgvProductos.DataSource, DataTable), CType(Me.dgvListaPrecio.DataSource, DataTable))
    End Sub

    Public Sub MigrarProductosProveedores()
    End Sub

    Public Sub MigrarLocalidades()
        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
        objSQLDestino.MigrarLocalidades(CType(Me.dgvLocalidades.DataSource, DataTable))

    End Sub

    Public Sub MigrarEmpleados()
        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
    End Sub

    Public Sub MigrarClientes()
        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
        objSQLDestino.MigrarCliente(CType(Me.dgvClientes.DataSource, DataTable))
    End Sub

    Public Sub MigrarProveedores()
        Dim objSQLDestino As New SQLDestino(GetCadenaFinal(), Me.pgb, Me)
        objSQLDestino.MigrarProveedores(CType(Me.dgvProveedores.DataSource, DataTable))
    End Sub

    Private Sub tbcPrincipal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcPrincipal.SelectedIndexChanged
        ' The price-list tab has no migration branch, so the button is disabled and the label is
        ' shown there.
        If Me.tbcPrincipal.SelectedTab Is Me.tbpListaPrecio Then
            Me.btnMigrarDatos.Enabled = False
            Me.lblListasPrecios.Visible = True
        Else
            ' The other tabs can migrate once a load has filled the grids.
            Me.btnMigrarDatos.Enabled = Me.dgvRubros.DataSource IsNot Nothing
            Me.lblListasPrecios.Visible = False
        End If
    End Sub
End Class
