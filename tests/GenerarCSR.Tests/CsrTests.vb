''' <summary>The left half: "Generar Key y CSR" and "Limpiar".</summary>
Public Class CsrTests

    ''' <summary>
    ''' Generating from a filled form writes the key and CSR to the chosen folder, both named after
    ''' the common name.
    ''' </summary>
    <Fact>
    Public Sub GenerarEscribeLlaveYCsrConLosSeisValoresEnLaCarpeta()
        Dim carpeta As String = Ventana.CarpetaNueva()
        Using formulario As CrearCSR = Ventana.Abrir()
            Ventana.Llenar(formulario, carpeta)
            ' Pulsar answers each message box with OK and returns its texts, so the success notice
            ' cannot block the test.
            Dim mensajes As List(Of String) = Ventana.Pulsar(formulario.cmdGenerar)
            Assert.True(File.Exists(Path.Combine(carpeta, "www.ejemplo.co.key")))
            Dim asunto As String = Ventana.Openssl("req -noout -subject -in """ & Path.Combine(carpeta, "www.ejemplo.co.csr") & """")
            ' openssl prints non-ASCII bytes escaped, so the í of Medellín showing as \C3\AD means
            ' the CSR holds the city in UTF-8.
            Assert.Contains("C = CO, ST = Antioquia, L = Medell\C3\ADn, O = Empresa Ejemplo, OU = Sistemas, CN = www.ejemplo.co", asunto)
            ' Assert.Single also proves that just one message box appeared.
            Assert.StartsWith("La llave privada y el archivo CSR fueron creados exitosamente", Assert.Single(mensajes))
        End Using
    End Sub

    <Fact>
    Public Sub UnCampoVacioNoEscribeNada()
        Dim carpeta As String = Ventana.CarpetaNueva()
        Using formulario As CrearCSR = Ventana.Abrir()
            Ventana.Llenar(formulario, carpeta)
            ' Blanking only the city is enough to trip the required-field check.
            formulario.txtCiudad.Text = ""
            Dim mensajes As List(Of String) = Ventana.Pulsar(formulario.cmdGenerar)
            Assert.StartsWith("Está intentando generar una solicitud con campos requeridos vacios", Assert.Single(mensajes))
            ' An empty folder means the check runs before any file is written.
            Assert.Empty(Directory.GetFiles(carpeta))
        End Using
    End Sub

    <Fact>
    Public Sub NoSobreescribirDejaLosArchivosPrevios()
        Dim carpeta As String = Ventana.CarpetaNueva()
        ' Files already named after the common name make Generar warn before writing.
        File.WriteAllText(Path.Combine(carpeta, "www.ejemplo.co.key"), "llave previa")
        File.WriteAllText(Path.Combine(carpeta, "www.ejemplo.co.csr"), "csr previo")
        Using formulario As CrearCSR = Ventana.Abrir()
            Ventana.Llenar(formulario, carpeta)
            ' Answering No to the warning must leave both files with their old text.
            Dim mensajes As List(Of String) = Ventana.Pulsar(formulario.cmdGenerar, "No")
            Assert.StartsWith("Estimado usuario. Va a sobreescribir archivos generados previamente.", Assert.Single(mensajes))
            Assert.Equal("llave previa", File.ReadAllText(Path.Combine(carpeta, "www.ejemplo.co.key")))
            Assert.Equal("csr previo", File.ReadAllText(Path.Combine(carpeta, "www.ejemplo.co.csr")))
        End Using
    End Sub

    <Fact>
    Public Sub LimpiarVaciaLosCamposSalvoElPais()
        Using formulario As CrearCSR = Ventana.Abrir()
            Ventana.Llenar(formulario, Ventana.CarpetaNueva())
            ' This is clicked directly, without Pulsar, because Limpiar is expected to show no
            ' box.
            formulario.btnLimpiar.PerformClick()
            ' Llenar set CO, so this passes whether Limpiar keeps the country or refills it.
            Assert.Equal("CO", formulario.txtPais.Text)
            Assert.All({formulario.txtDepartamento, formulario.txtCiudad, formulario.txtEmpresa, formulario.txtArea, formulario.txtNombreComun}, Sub(campo) Assert.Equal("", campo.Text))
        End Using
    End Sub
End Class
