' A Windows Forms dialog that drives the openssl command-line tool in two stages: it creates a new
' RSA private key and certificate signing request from the subject fields, and later bundles a
' returned PEM certificate, two chain certificates and the key into a PKCS#12 file. Every openssl
' run goes through EjecutarOpenSSL, which hands back the started process, or Nothing, for the
' caller to wait on or read. Opening a PEM extracts its CN into FriendlyName, which the export
' then uses as -name, so the PEM button should run before the export. Load creates C:\tmp, empties
' the scratch PEM and records the directory where openssl.cnf is looked up.
Imports System.IO
Public Class CrearCSR

    ''' <summary>
    ''' Scratch file that receives the user, intermediate and root certificates concatenated, then
    ''' passed to pkcs12 as -in; it is rewritten on each export.
    ''' </summary>
    Dim fic As String = "C:\tmp\temporal.pem"
    ''' <summary>
    ''' Receives the subject line printed by openssl x509, which is then read back for parsing.
    ''' </summary>
    Dim archivotemp As String = "C:\tmp\archivotemp.txt"
    ''' <summary>
    ''' Set once in Load; EjecutarOpenSSL looks for openssl.cnf in this folder.
    ''' </summary>
    Dim rutaactual As String
    ''' <summary>
    ''' Stays Nothing until a PEM with a CN is parsed; VB concatenation then turns it into an empty
    ''' -name value.
    ''' </summary>
    Dim FriendlyName As String

    Private Sub cmdGenerar_Click(sender As Object, e As EventArgs) Handles cmdGenerar.Click
        ' The subject fields are checked in order, and the first empty one shows the shared
        ' warning with nothing generated.
        If txtPais.Text = "" Then
            VerificarCamposVacios()
        ElseIf txtDepartamento.Text = "" Then
            VerificarCamposVacios()
        ElseIf txtCiudad.Text = "" Then
            VerificarCamposVacios()
        ElseIf txtEmpresa.Text = "" Then
            VerificarCamposVacios()
        ElseIf txtArea.Text = "" Then
            VerificarCamposVacios()
        ElseIf txtNombreComun.Text = "" Then
            VerificarCamposVacios()
        Else
            Dim msg As Integer
            Dim Comando As String
            Dim rutaguardar As String = txtRutaArchivos.Text
            Dim archivocsr As String = rutaguardar & IO.Path.DirectorySeparatorChar & txtNombreComun.Text & ".csr"
            Dim archivokey As String = rutaguardar & IO.Path.DirectorySeparatorChar & txtNombreComun.Text & ".key"
            ' If either file exists the user must confirm, and declining leaves both untouched.
            ' Deleting both means the existence checks after the run reflect only this run.
            If (IO.File.Exists(archivokey) Or IO.File.Exists(archivocsr) = True) Then
                msg = MsgBox("Estimado usuario. Va a sobreescribir archivos generados previamente. ¿Desea continuar?", (MsgBoxStyle.YesNo))
                If msg = MsgBoxResult.No Then
                    Exit Sub
                End If
                IO.File.Delete(archivokey)
                IO.File.Delete(archivocsr)
            End If

            ' -nodes writes the key unencrypted, and -utf8 makes openssl read the field values as
            ' UTF-8. The subject is built as /C=../ST=../L=../O=../OU=../CN=.. in one quoted
            ' argument.
            Comando = "req -new -utf8 -newkey rsa:2048 -nodes -out " & Chr(34) & archivocsr & Chr(34) & " -keyout " & Chr(34) & archivokey & Chr(34) & " -subj " & Chr(34) & "/C=" & Me.txtPais.Text & "/ST=" & Me.txtDepartamento.Text & "/L=" & Me.txtCiudad.Text & "/O=" & Me.txtEmpresa.Text & "/OU=" & Me.txtArea.Text & "/CN=" & Me.txtNombreComun.Text & Chr(34)
            ' The existence checks below run once openssl has exited.
            Using proceso As Process = EjecutarOpenSSL(Comando, True, False)
                ' Nothing means the process could not be started at all.
                If proceso Is Nothing Then
                    MsgBox("No se pudo ejecutar OpenSSL. Por favor contacte al Administrador.")
                    Exit Sub
                End If
                proceso.WaitForExit()
            End Using

            ' The key is checked first, so a missing key is reported even when the CSR also
            ' failed.
            If File.Exists(archivokey) Then
                If File.Exists(archivocsr) Then
                    MsgBox("La llave privada y el archivo CSR fueron creados exitosamente y fueron copiados a la carpeta seleccionada. Guarde su llave privada y envíenos el archivo " & Chr(34) & txtNombreComun.Text & ".csr" & Chr(34))
                Else
                    MsgBox("Hubo un problema al generar el archivo .CSR. Por favor valide con su administrador los permisos de Escritura en la carpeta seleccionada.")
                End If
            Else
                MsgBox("Hubo un problema al generar la llave privada. Por favor valide con su administrador los permisos de escritura de la carpeta seleccionada.")
            End If
        End If
    End Sub
    Private Sub VerificarCamposVacios()
        MsgBox("Está intentando generar una solicitud con campos requeridos vacios. Por favor llene todos los campos solicitados de la sección.")

    End Sub

    ''' <summary>
    ''' Starts openssl directly without a shell or window. leerSalida redirects stdout as UTF-8 so
    ''' the caller can ReadToEnd, and usarConfiguracion sets OPENSSL_CONF only for this child. The
    ''' caller owns and must dispose the returned process. Only Win32Exception, raised when the
    ''' executable cannot be started, becomes Nothing; other start errors propagate.
    ''' </summary>
    Private Function EjecutarOpenSSL(argumentos As String, usarConfiguracion As Boolean, leerSalida As Boolean) As Process
        Dim inicio As New ProcessStartInfo("openssl", argumentos)
        inicio.UseShellExecute = False
        inicio.CreateNoWindow = True
        inicio.RedirectStandardOutput = leerSalida
        ' An encoding is set only when stdout is redirected; otherwise it stays Nothing.
        inicio.StandardOutputEncoding = If(leerSalida, System.Text.Encoding.UTF8, Nothing)
        If usarConfiguracion Then
            inicio.EnvironmentVariables("OPENSSL_CONF") = rutaactual & IO.Path.DirectorySeparatorChar & "openssl.cnf"
        End If
        Try
            Return Process.Start(inicio)
        Catch ex As System.ComponentModel.Win32Exception
            Return Nothing
        End Try
    End Function

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub


    Private Sub btnAbrirKey_Click(sender As Object, e As EventArgs) Handles btnAbrirKey.Click

        ' The dialog is shared with the PEM button, so its filter is reset on each use.
        abrirArchivo.Filter = "Llave Privada|*.key"
        If abrirArchivo.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRutaKey.Text = abrirArchivo.FileName
        End If
    End Sub

    Private Sub btnAbrirPEM_Click(sender As Object, e As EventArgs) Handles btnAbrirPEM.Click
        abrirArchivo.Filter = "Archivo PEM|*.pem"
        If abrirArchivo.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRutaPEM.Text = abrirArchivo.FileName
        End If

        ' This runs even when the dialog was cancelled, using whatever path txtRutaPEM already
        ' holds.
        Dim obtienecn As String = "x509 -noout -in " & Chr(34) & txtRutaPEM.Text & Chr(34) & " -subject -nameopt utf8"

        Try
            Using proceso As Process = EjecutarOpenSSL(obtienecn, True, True)
                ' Stdout is read to the end before Using disposes the process. If openssl could
                ' not start, an empty file is written, so parsing finds no CN.
                File.WriteAllText(archivotemp, If(proceso Is Nothing, "", proceso.StandardOutput.ReadToEnd()))
            End Using
            ' Blocks the UI thread for three seconds.
            Threading.Thread.Sleep(3000)
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
            Exit Sub
        End Try
        Dim total As String
        Try
            Using sr As StreamReader = New StreamReader(archivotemp)
                total = sr.ReadToEnd
            End Using
        Catch ex As Exception
            MsgBox("El archivo temporal no se pudo leer o no existe")
            Exit Sub
        End Try
        'se escribe el contenido en la variable "total"
        Dim tokens As String() = total.Split(","c)
        Dim buscar As Integer
        Dim token As String = ""
        For Each token In tokens
            buscar = InStr(token, "CN=", CompareMethod.Binary) Or InStr(token, "CN =", CompareMethod.Binary)
            If buscar <> 0 Then
                Dim tknCN As String() = token.Split("="c)
                FriendlyName = tknCN(1).Trim()
            End If
        Next

    End Sub


    ''' <summary>
    ''' Chooses the folder for the PKCS#12 output.
    ''' </summary>
    Private Sub btnGuardarEn_Click(sender As Object, e As EventArgs) Handles btnGuardarEn.Click
        If dlgGuardarEn.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtGuardarEn.Text = dlgGuardarEn.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' raiz.crt and ClaseII.crt are read relative to the process's current directory, and a missing
    ''' file stops the export before anything is written.
    ''' </summary>
    Private Sub btnGeneraP12_Click(sender As Object, e As EventArgs) Handles btnGeneraP12.Click

        Dim raiz As String
        Try
            Using sr As StreamReader = New StreamReader("raiz.crt")
                raiz = sr.ReadToEnd
            End Using
        Catch ex As Exception
            MsgBox("El certificado  Raiz no se pudo leer o no existe")
            Exit Sub
        End Try

        Dim clase2 As String
        Try
            Using sr As StreamReader = New StreamReader("ClaseII.crt")
                clase2 = sr.ReadToEnd
            End Using
        Catch ex As Exception
            MsgBox("El certificado  intermedio no se pudo leer o no existe")
            Exit Sub
        End Try

        Dim pem As String
        Try
            ' This read happens before the empty-field checks, so an empty PEM path ends here with
            ' the user-certificate message.
            Using sr As StreamReader = New StreamReader(txtRutaPEM.Text)
                pem = sr.ReadToEnd
            End Using
        Catch ex As Exception
            MsgBox("El certificado  de Usuario no se pudo leer o no existe")
            Exit Sub
        End Try


        Dim sw As StreamWriter

        If txtRutaKey.Text = "" Then
            VerificarCamposVacios()
        ElseIf txtRutaPEM.Text = "" Then
            VerificarCamposVacios()
        ElseIf txtGuardarEn.Text = "" Then
            VerificarCamposVacios()
        Else
            ' False truncates any previous content. Certificates go leaf first, then intermediate,
            ' then root.
            sw = New StreamWriter(fic, False)
            'se está intentando escribir el contenido de los 3 certificados en uno solo sin conversiones
            Try
                sw.WriteLine(pem)
                sw.WriteLine(clase2)
                sw.WriteLine(raiz)
                sw.Close()

            Catch ex As Exception
                MsgBox("No se pudo escribir el archivo temporal")
                Exit Sub
            End Try

            'Lo guarda en PFX. No valida la ruta donde lo va a guardar
            Dim nombrep12 As String = "Certificado.pfx"
            ' The fixed name means each export replaces the previous Certificado.pfx in that
            ' folder.
            Dim archivofin As String = txtGuardarEn.Text & IO.Path.DirectorySeparatorChar & nombrep12
            If File.Exists(archivofin) Then
                File.Delete(archivofin)
            End If

            Dim comandopfx As String
            ' The password is passed inline with the pass: prefix, so an empty box gives an empty
            ' export password.
            comandopfx = "pkcs12 -export -in " & Chr(34) & fic & Chr(34) & " -inkey " & Chr(34) & txtRutaKey.Text & Chr(34) & " -name " & Chr(34) & FriendlyName & Chr(34) & " -out " & Chr(34) & archivofin & Chr(34) & " -password " & Chr(34) & "pass:" & txtClavePEM.Text & Chr(34)

            Try
                ' No OPENSSL_CONF is set for the export. The check below runs once openssl has exited.
                Using proceso As Process = EjecutarOpenSSL(comandopfx, False, False)
                    If proceso IsNot Nothing Then
                        proceso.WaitForExit()
                    End If
                End Using
            Catch ex As Exception
                MsgBox("Error" & ex.Message)
                Exit Sub
            End Try

            'verifica la existencia del archivo
            If File.Exists(archivofin) Then
                MsgBox("El certificado se creó y se movió a la carpeta seleccionada.")
            Else
                MsgBox("Hubo problemas en la creación del certificado. Por favor contacte al Administrador.")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Uses the same folder dialog as btnGuardarEn but fills the CSR output folder.
    ''' </summary>
    Private Sub btnRutaGuardar_Click(sender As Object, e As EventArgs) Handles btnRutaGuardar.Click
        If dlgGuardarEn.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtRutaArchivos.Text = dlgGuardarEn.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Both output folders default to the current user's Desktop.
    ''' </summary>
    Private Sub CrearCSR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtRutaArchivos.Text = My.Computer.FileSystem.SpecialDirectories.Desktop
        txtGuardarEn.Text = My.Computer.FileSystem.SpecialDirectories.Desktop
        If Not IO.Directory.Exists("C:\tmp") Then
            My.Computer.FileSystem.CreateDirectory("C:\tmp")
        End If

        ' Opening the writer creates or truncates the scratch PEM to empty.
        Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(fic)
            sw.Flush()
        End Using

        ' Captured once, so later changes to the working directory do not move the openssl.cnf
        ' lookup.
        rutaactual = My.Computer.FileSystem.CurrentDirectory
    End Sub

    ''' <summary>
    ''' Clears the subject fields except txtPais, which keeps its value.
    ''' </summary>
    Private Sub btnLimpiar_Click(sender As Object, e As EventArgs) Handles btnLimpiar.Click
        txtDepartamento.Text = ""
        txtCiudad.Text = ""
        txtEmpresa.Text = ""
        txtArea.Text = ""
        txtNombreComun.Text = ""

    End Sub
End Class
