Imports System.Globalization
Imports System.Threading

''' <summary>
''' Covers what the form sets up as it loads and how the price-list tab gates migration.
''' </summary>
Public Class InicioTests

    <Fact>
    Public Sub ElFormularioAbrePorSuLoadConVersionYPuntoDecimal()
        ' es-AR uses a comma for decimals and a point for thousands, so the checks below show that
        ' loading the form replaces that culture's number format.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-AR")
        Using frm As New Migrador()
            frm.Show()
            Assert.StartsWith("Pet Shop MellaLin - Migrador de Datos (SIGA v20.01.06.1) - Version: ", frm.Text)
            Assert.Equal(".", Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            Assert.Equal(",", Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator)
            Assert.Equal("dd/MM/yyyy", Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern)
            ' By the time the form is shown, the splash must already be closed.
            For Each abierto As Form In Application.OpenForms
                Assert.IsNotType(Of SplashScreen1)(abierto)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ListaDePrecioDeshabilitaMigrarYMuestraElAviso()
        Using frm As Migrador = NuevoMigrador(Archivo)
            ' Only the price-list tab disables migration and shows its notice; moving to another
            ' tab restores both.
            frm.tbcPrincipal.SelectedTab = frm.tbpListaPrecio
            Assert.False(frm.btnMigrarDatos.Enabled)
            Assert.True(frm.lblListasPrecios.Visible)
            frm.tbcPrincipal.SelectedTab = frm.tbpClientes
            Assert.True(frm.btnMigrarDatos.Enabled)
            Assert.False(frm.lblListasPrecios.Visible)
        End Using
    End Sub
End Class
