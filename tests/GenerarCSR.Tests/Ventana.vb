<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the window as the program shows it and presses its buttons; a timer answers what a button
''' shows meanwhile: a message box with the button of the given text, a file or folder dialog with
''' Cancel.
''' </summary>
Friend Module Ventana

    ''' <summary>The test's output folder, where openssl.cnf, raiz.crt and ClaseII.crt lie, is made current first.</summary>
    Function Abrir() As CrearCSR
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim formulario As New CrearCSR()
        formulario.Show()
        Return formulario
    End Function

    ''' <summary>Returns the texts of the message boxes shown while the button ran.</summary>
    Function Pulsar(boton As Button, Optional respuesta As String = "OK") As List(Of String)
        Dim mensajes As New List(Of String)
        Using reloj As New Timer With {.Interval = 100}
            AddHandler reloj.Tick,
                Sub()
                    For Each abierta As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If abierta.GetType().Name = "MessageBoxForm" Then
                            mensajes.Add(CStr(abierta.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(abierta)))
                            abierta.Controls.OfType(Of Button)().First(Function(b) b.Text = respuesta).PerformClick()
                        ElseIf TypeOf abierta IsNot CrearCSR Then
                            abierta.DialogResult = DialogResult.Cancel
                        End If
                    Next
                End Sub
            reloj.Start()
            boton.PerformClick()
        End Using
        Return mensajes
    End Function

    ''' <summary>Fills the six subject fields and the folder of the left half.</summary>
    Sub Llenar(formulario As CrearCSR, carpeta As String)
        formulario.txtPais.Text = "CO"
        formulario.txtDepartamento.Text = "Antioquia"
        formulario.txtCiudad.Text = "Medellín"
        formulario.txtEmpresa.Text = "Empresa Ejemplo"
        formulario.txtArea.Text = "Sistemas"
        formulario.txtNombreComun.Text = "www.ejemplo.co"
        formulario.txtRutaArchivos.Text = carpeta
    End Sub

    Function CarpetaNueva() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>Runs the real openssl and returns what it printed; a friendlyName's letters come as single Latin-1 bytes.</summary>
    Function Openssl(argumentos As String) As String
        Using proceso As Process = Process.Start(New ProcessStartInfo("openssl", argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.GetEncoding("iso-8859-1")})
            Dim salida As String = proceso.StandardOutput.ReadToEnd()
            proceso.WaitForExit()
            Return salida
        End Using
    End Function
End Module
