''' <summary>
''' Checks the window as it opens: its title, a 270 by 108 logo, the icon, the exit button image,
''' and both folder fields starting at the Desktop; it also checks that Salir disposes the window.
''' </summary>
Public Class VentanaTests

    <Fact>
    Public Sub AbreConTituloImagenesYElEscritorioComoCarpeta()
        Using formulario As CrearCSR = Ventana.Abrir()
            Assert.Equal("Certificadora Ejemplo - Utilidad de creación de Llave privada y CSR", formulario.Text)
            Assert.Equal(New Drawing.Size(270, 108), formulario.imgLogo.Image.Size)
            Assert.NotNull(formulario.Icon)
            Assert.NotNull(formulario.btnSalir.Image)
            Dim escritorio As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Assert.Equal(escritorio, formulario.txtRutaArchivos.Text)
            Assert.Equal(escritorio, formulario.txtGuardarEn.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SalirCierraLaVentana()
        ' There is no Using here, since pressing Salir must already have closed and disposed the
        ' form.
        Dim formulario As CrearCSR = Ventana.Abrir()
        formulario.btnSalir.PerformClick()
        Assert.True(formulario.IsDisposed)
    End Sub
End Class
