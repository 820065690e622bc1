''' <summary>The right half: "Examinar..." for the certificate and "Generar PFX".</summary>
Public Class PfxTests

    ''' <summary>
    ''' This test runs the whole path: key and CSR from the left half, a certificate signed outside
    ''' the form, then the PFX.
    ''' </summary>
    <Fact>
    Public Sub GenerarPfxJuntaLlaveCertificadoYCadenaConElCnComoNombre()
        Dim carpeta As String = Ventana.CarpetaNueva()
        Dim destino As String = Ventana.CarpetaNueva()
        ' Key, CSR and certificate take their names from the common name, accents included.
        Dim llave As String = Path.Combine(carpeta, "José Peña.key")
        Dim certificado As String = Path.Combine(carpeta, "José Peña.pem")
        Using formulario As CrearCSR = Ventana.Abrir()
            Ventana.Llenar(formulario, carpeta)
            formulario.txtNombreComun.Text = "José Peña"
            Ventana.Pulsar(formulario.cmdGenerar)
            ' The test stands for the authority that issues the certificate.
            Ventana.Openssl("x509 -req -days 30 -in """ & Path.Combine(carpeta, "José Peña.csr") & """ -signkey """ & llave & """ -out """ & certificado & """")

            formulario.txtRutaPEM.Text = certificado
            ' Pulsar cancels the file dialog, and the typed path must survive the cancel.
            Ventana.Pulsar(formulario.btnAbrirPEM)
            Assert.Equal(certificado, formulario.txtRutaPEM.Text)
            formulario.txtRutaKey.Text = llave
            formulario.txtGuardarEn.Text = destino
            formulario.txtClavePEM.Text = "clave1"
            Dim mensajes As List(Of String) = Ventana.Pulsar(formulario.btnGeneraP12)

            Assert.Equal("El certificado se creó y se movió a la carpeta seleccionada.", Assert.Single(mensajes))
            ' The PFX is looked for as Certificado.pfx in the destination, not under the common
            ' name, and clave1 is its export password.
            Dim contenido As String = Ventana.Openssl("pkcs12 -info -nokeys -passin pass:clave1 -in """ & Path.Combine(destino, "Certificado.pfx") & """")
            ' Splitting on the marker gives one more piece than there are markers, so 3 means the
            ' user's certificate plus the two authority certificates checked below.
            Assert.Equal(3, contenido.Split({"-----BEGIN CERTIFICATE-----"}, StringSplitOptions.None).Length - 1)
            ' Openssl output is read as Latin-1, so é and ñ compare as one character each, and the
            ' line feed keeps a longer name from passing.
            Assert.Contains("friendlyName: José Peña" & vbLf, contenido)
            Assert.Contains("CN = Certificadora Ejemplo S.A. Clase II", contenido)
            Assert.Contains("CN = Certificadora Ejemplo S.A. Raiz", contenido)
        End Using
    End Sub

    <Fact>
    Public Sub SinCertificadoDeUsuarioNoHayPfx()
        Dim destino As String = Ventana.CarpetaNueva()
        Using formulario As CrearCSR = Ventana.Abrir()
            formulario.txtRutaPEM.Text = Path.Combine(destino, "no-existe.pem")
            formulario.txtRutaKey.Text = Path.Combine(destino, "no-existe.key")
            formulario.txtGuardarEn.Text = destino
            ' Missing certificate files are reported with this exact text, two spaces included,
            ' and nothing is saved.
            Assert.Equal("El certificado  de Usuario no se pudo leer o no existe", Assert.Single(Ventana.Pulsar(formulario.btnGeneraP12)))
            Assert.Empty(Directory.GetFiles(destino))
        End Using
    End Sub

    <Fact>
    Public Sub SinLlavePrivadaNoHayPfx()
        Dim destino As String = Ventana.CarpetaNueva()
        Using formulario As CrearCSR = Ventana.Abrir()
            ' Abrir has already made the output folder current, so this resolves to the real
            ' raiz.crt and only the key path is left empty.
            formulario.txtRutaPEM.Text = Path.GetFullPath("raiz.crt")
            formulario.txtGuardarEn.Text = destino
            Assert.StartsWith("Está intentando generar una solicitud con campos requeridos vacios", Assert.Single(Ventana.Pulsar(formulario.btnGeneraP12)))
            Assert.Empty(Directory.GetFiles(destino))
        End Using
    End Sub
End Class
