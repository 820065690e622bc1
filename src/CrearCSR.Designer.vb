<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrearCSR
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrearCSR))
        Me.txtPais = New System.Windows.Forms.TextBox()
        Me.txtDepartamento = New System.Windows.Forms.TextBox()
        Me.txtCiudad = New System.Windows.Forms.TextBox()
        Me.txtEmpresa = New System.Windows.Forms.TextBox()
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.txtNombreComun = New System.Windows.Forms.TextBox()
        Me.lblPais = New System.Windows.Forms.Label()
        Me.lblDepartamento = New System.Windows.Forms.Label()
        Me.lblCiudad = New System.Windows.Forms.Label()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.lblNombreComun = New System.Windows.Forms.Label()
        Me.cmdGenerar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.creaKeyCSR = New System.Windows.Forms.GroupBox()
        Me.btnLimpiar = New System.Windows.Forms.Button()
        Me.btnRutaGuardar = New System.Windows.Forms.Button()
        Me.lblGuardarEn = New System.Windows.Forms.Label()
        Me.txtRutaArchivos = New System.Windows.Forms.TextBox()
        Me.abrirArchivo = New System.Windows.Forms.OpenFileDialog()
        Me.txtRutaKey = New System.Windows.Forms.TextBox()
        Me.txtRutaPEM = New System.Windows.Forms.TextBox()
        Me.lblLlavePrivada = New System.Windows.Forms.Label()
        Me.lblPem = New System.Windows.Forms.Label()
        Me.btnAbrirKey = New System.Windows.Forms.Button()
        Me.btnAbrirPEM = New System.Windows.Forms.Button()
        Me.btnGeneraP12 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtClavePEM = New System.Windows.Forms.TextBox()
        Me.btnGuardarEn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGuardarEn = New System.Windows.Forms.TextBox()
        Me.dlgGuardarEn = New System.Windows.Forms.FolderBrowserDialog()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.creaKeyCSR.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPais
        '
        Me.txtPais.Location = New System.Drawing.Point(118, 54)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(336, 20)
        Me.txtPais.TabIndex = 0
        Me.txtPais.Text = "CO"
        '
        'txtDepartamento
        '
        Me.txtDepartamento.Location = New System.Drawing.Point(118, 81)
        Me.txtDepartamento.Name = "txtDepartamento"
        Me.txtDepartamento.Size = New System.Drawing.Size(336, 20)
        Me.txtDepartamento.TabIndex = 1
        '
        'txtCiudad
        '
        Me.txtCiudad.Location = New System.Drawing.Point(118, 108)
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.Size = New System.Drawing.Size(336, 20)
        Me.txtCiudad.TabIndex = 2
        '
        'txtEmpresa
        '
        Me.txtEmpresa.Location = New System.Drawing.Point(118, 135)
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.Size = New System.Drawing.Size(336, 20)
        Me.txtEmpresa.TabIndex = 3
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(118, 162)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(336, 20)
        Me.txtArea.TabIndex = 4
        '
        'txtNombreComun
        '
        Me.txtNombreComun.Location = New System.Drawing.Point(118, 189)
        Me.txtNombreComun.Name = "txtNombreComun"
        Me.txtNombreComun.Size = New System.Drawing.Size(336, 20)
        Me.txtNombreComun.TabIndex = 5
        '
        'lblPais
        '
        Me.lblPais.AutoSize = True
        Me.lblPais.Location = New System.Drawing.Point(15, 54)
        Me.lblPais.Name = "lblPais"
        Me.lblPais.Size = New System.Drawing.Size(29, 13)
        Me.lblPais.TabIndex = 6
        Me.lblPais.Text = "País"
        '
        'lblDepartamento
        '
        Me.lblDepartamento.AutoSize = True
        Me.lblDepartamento.Location = New System.Drawing.Point(15, 81)
        Me.lblDepartamento.Name = "lblDepartamento"
        Me.lblDepartamento.Size = New System.Drawing.Size(74, 13)
        Me.lblDepartamento.TabIndex = 7
        Me.lblDepartamento.Text = "Departamento"
        '
        'lblCiudad
        '
        Me.lblCiudad.AutoSize = True
        Me.lblCiudad.Location = New System.Drawing.Point(15, 108)
        Me.lblCiudad.Name = "lblCiudad"
        Me.lblCiudad.Size = New System.Drawing.Size(40, 13)
        Me.lblCiudad.TabIndex = 8
        Me.lblCiudad.Text = "Ciudad"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.Location = New System.Drawing.Point(15, 135)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(48, 13)
        Me.lblEmpresa.TabIndex = 9
        Me.lblEmpresa.Text = "Empresa"
        '
        'lblArea
        '
        Me.lblArea.AutoSize = True
        Me.lblArea.Location = New System.Drawing.Point(15, 162)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(99, 13)
        Me.lblArea.TabIndex = 10
        Me.lblArea.Text = "Area de la Empresa"
        '
        'lblNombreComun
        '
        Me.lblNombreComun.Location = New System.Drawing.Point(14, 184)
        Me.lblNombreComun.Name = "lblNombreComun"
        Me.lblNombreComun.Size = New System.Drawing.Size(97, 30)
        Me.lblNombreComun.TabIndex = 11
        Me.lblNombreComun.Text = "Nombre de Usuario o Website"
        '
        'cmdGenerar
        '
        Me.cmdGenerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenerar.Location = New System.Drawing.Point(328, 258)
        Me.cmdGenerar.Name = "cmdGenerar"
        Me.cmdGenerar.Size = New System.Drawing.Size(128, 49)
        Me.cmdGenerar.TabIndex = 12
        Me.cmdGenerar.Text = "Generar Key y CSR"
        Me.cmdGenerar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 340)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = " © Este programa es propiedad de Certificadora Ejemplo S.A."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(287, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "*Por favor diligencie todos los campos!!!"
        '
        'btnSalir
        '
        Me.btnSalir.Image = My.Resources.Resources.Salir
        Me.btnSalir.Location = New System.Drawing.Point(758, 311)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(180, 42)
        Me.btnSalir.TabIndex = 13
        Me.btnSalir.Text = "Salir"
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'creaKeyCSR
        '
        Me.creaKeyCSR.Controls.Add(Me.btnLimpiar)
        Me.creaKeyCSR.Controls.Add(Me.btnRutaGuardar)
        Me.creaKeyCSR.Controls.Add(Me.lblGuardarEn)
        Me.creaKeyCSR.Controls.Add(Me.txtRutaArchivos)
        Me.creaKeyCSR.Controls.Add(Me.txtPais)
        Me.creaKeyCSR.Controls.Add(Me.Label2)
        Me.creaKeyCSR.Controls.Add(Me.txtDepartamento)
        Me.creaKeyCSR.Controls.Add(Me.txtCiudad)
        Me.creaKeyCSR.Controls.Add(Me.txtEmpresa)
        Me.creaKeyCSR.Controls.Add(Me.cmdGenerar)
        Me.creaKeyCSR.Controls.Add(Me.txtArea)
        Me.creaKeyCSR.Controls.Add(Me.lblNombreComun)
        Me.creaKeyCSR.Controls.Add(Me.txtNombreComun)
        Me.creaKeyCSR.Controls.Add(Me.lblArea)
        Me.creaKeyCSR.Controls.Add(Me.lblPais)
        Me.creaKeyCSR.Controls.Add(Me.lblEmpresa)
        Me.creaKeyCSR.Controls.Add(Me.lblDepartamento)
        Me.creaKeyCSR.Controls.Add(Me.lblCiudad)
        Me.creaKeyCSR.Location = New System.Drawing.Point(12, 12)
        Me.creaKeyCSR.Name = "creaKeyCSR"
        Me.creaKeyCSR.Size = New System.Drawing.Size(462, 313)
        Me.creaKeyCSR.TabIndex = 16
        Me.creaKeyCSR.TabStop = False
        Me.creaKeyCSR.Text = "Crear CSR y Llave Privada"
        '
        'btnLimpiar
        '
        Me.btnLimpiar.Location = New System.Drawing.Point(186, 258)
        Me.btnLimpiar.Name = "btnLimpiar"
        Me.btnLimpiar.Size = New System.Drawing.Size(136, 49)
        Me.btnLimpiar.TabIndex = 19
        Me.btnLimpiar.Text = "Limpiar"
        Me.btnLimpiar.UseVisualStyleBackColor = True
        '
        'btnRutaGuardar
        '
        Me.btnRutaGuardar.Location = New System.Drawing.Point(377, 215)
        Me.btnRutaGuardar.Name = "btnRutaGuardar"
        Me.btnRutaGuardar.Size = New System.Drawing.Size(77, 23)
        Me.btnRutaGuardar.TabIndex = 18
        Me.btnRutaGuardar.Text = "Guardar en..."
        Me.btnRutaGuardar.UseVisualStyleBackColor = True
        '
        'lblGuardarEn
        '
        Me.lblGuardarEn.AutoSize = True
        Me.lblGuardarEn.Location = New System.Drawing.Point(15, 219)
        Me.lblGuardarEn.Name = "lblGuardarEn"
        Me.lblGuardarEn.Size = New System.Drawing.Size(63, 13)
        Me.lblGuardarEn.TabIndex = 17
        Me.lblGuardarEn.Text = "Guardar en:"
        '
        'txtRutaArchivos
        '
        Me.txtRutaArchivos.Enabled = False
        Me.txtRutaArchivos.Location = New System.Drawing.Point(118, 216)
        Me.txtRutaArchivos.Name = "txtRutaArchivos"
        Me.txtRutaArchivos.Size = New System.Drawing.Size(253, 20)
        Me.txtRutaArchivos.TabIndex = 16
        '
        'abrirArchivo
        '
        Me.abrirArchivo.InitialDirectory = "Desktop"
        '
        'txtRutaKey
        '
        Me.txtRutaKey.Enabled = False
        Me.txtRutaKey.Location = New System.Drawing.Point(114, 24)
        Me.txtRutaKey.Name = "txtRutaKey"
        Me.txtRutaKey.Size = New System.Drawing.Size(246, 20)
        Me.txtRutaKey.TabIndex = 17
        '
        'txtRutaPEM
        '
        Me.txtRutaPEM.Enabled = False
        Me.txtRutaPEM.Location = New System.Drawing.Point(114, 54)
        Me.txtRutaPEM.Name = "txtRutaPEM"
        Me.txtRutaPEM.Size = New System.Drawing.Size(246, 20)
        Me.txtRutaPEM.TabIndex = 18
        '
        'lblLlavePrivada
        '
        Me.lblLlavePrivada.AutoSize = True
        Me.lblLlavePrivada.Location = New System.Drawing.Point(36, 28)
        Me.lblLlavePrivada.Name = "lblLlavePrivada"
        Me.lblLlavePrivada.Size = New System.Drawing.Size(72, 13)
        Me.lblLlavePrivada.TabIndex = 19
        Me.lblLlavePrivada.Text = "Llave Privada"
        '
        'lblPem
        '
        Me.lblPem.AutoSize = True
        Me.lblPem.Location = New System.Drawing.Point(36, 58)
        Me.lblPem.Name = "lblPem"
        Me.lblPem.Size = New System.Drawing.Size(69, 13)
        Me.lblPem.TabIndex = 20
        Me.lblPem.Text = "Archivo PEM"
        '
        'btnAbrirKey
        '
        Me.btnAbrirKey.Location = New System.Drawing.Point(366, 22)
        Me.btnAbrirKey.Name = "btnAbrirKey"
        Me.btnAbrirKey.Size = New System.Drawing.Size(82, 23)
        Me.btnAbrirKey.TabIndex = 21
        Me.btnAbrirKey.Text = "Examinar..."
        Me.btnAbrirKey.UseVisualStyleBackColor = True
        '
        'btnAbrirPEM
        '
        Me.btnAbrirPEM.Location = New System.Drawing.Point(366, 52)
        Me.btnAbrirPEM.Name = "btnAbrirPEM"
        Me.btnAbrirPEM.Size = New System.Drawing.Size(82, 23)
        Me.btnAbrirPEM.TabIndex = 22
        Me.btnAbrirPEM.Text = "Examinar..."
        Me.btnAbrirPEM.UseVisualStyleBackColor = True
        '
        'btnGeneraP12
        '
        Me.btnGeneraP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneraP12.Location = New System.Drawing.Point(292, 107)
        Me.btnGeneraP12.Name = "btnGeneraP12"
        Me.btnGeneraP12.Size = New System.Drawing.Size(156, 43)
        Me.btnGeneraP12.TabIndex = 23
        Me.btnGeneraP12.Text = "Generar PFX"
        Me.btnGeneraP12.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtClavePEM)
        Me.GroupBox1.Controls.Add(Me.btnGuardarEn)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtGuardarEn)
        Me.GroupBox1.Controls.Add(Me.txtRutaKey)
        Me.GroupBox1.Controls.Add(Me.btnGeneraP12)
        Me.GroupBox1.Controls.Add(Me.txtRutaPEM)
        Me.GroupBox1.Controls.Add(Me.btnAbrirPEM)
        Me.GroupBox1.Controls.Add(Me.lblLlavePrivada)
        Me.GroupBox1.Controls.Add(Me.btnAbrirKey)
        Me.GroupBox1.Controls.Add(Me.lblPem)
        Me.GroupBox1.Location = New System.Drawing.Point(490, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(454, 155)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Generar Certificado"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(87, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "* Dejar en blanco si no recibió Clave."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Clave del PEM *"
        '
        'txtClavePEM
        '
        Me.txtClavePEM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClavePEM.Location = New System.Drawing.Point(114, 108)
        Me.txtClavePEM.Name = "txtClavePEM"
        Me.txtClavePEM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClavePEM.Size = New System.Drawing.Size(151, 22)
        Me.txtClavePEM.TabIndex = 27
        '
        'btnGuardarEn
        '
        Me.btnGuardarEn.Location = New System.Drawing.Point(367, 80)
        Me.btnGuardarEn.Name = "btnGuardarEn"
        Me.btnGuardarEn.Size = New System.Drawing.Size(81, 23)
        Me.btnGuardarEn.TabIndex = 26
        Me.btnGuardarEn.Text = "Guardar en..."
        Me.btnGuardarEn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Guardar en:"
        '
        'txtGuardarEn
        '
        Me.txtGuardarEn.Enabled = False
        Me.txtGuardarEn.Location = New System.Drawing.Point(114, 81)
        Me.txtGuardarEn.Name = "txtGuardarEn"
        Me.txtGuardarEn.Size = New System.Drawing.Size(246, 20)
        Me.txtGuardarEn.TabIndex = 24
        '
        'dlgGuardarEn
        '
        Me.dlgGuardarEn.Description = "Seleccionar Carpeta de destino"
        Me.dlgGuardarEn.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.dlgGuardarEn.SelectedPath = "D:\Users\Desarrollo\Desktop"
        '
        'imgLogo
        '
        Me.imgLogo.Image = CType(resources.GetObject("imgLogo.Image"), System.Drawing.Image)
        Me.imgLogo.InitialImage = CType(resources.GetObject("imgLogo.InitialImage"), System.Drawing.Image)
        Me.imgLogo.Location = New System.Drawing.Point(580, 173)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(270, 108)
        Me.imgLogo.TabIndex = 25
        Me.imgLogo.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(594, 284)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(256, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Consolidamos la seguridad de sus negocios en la red"
        '
        'CrearCSR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 363)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.creaKeyCSR)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CrearCSR"
        Me.Text = "Certificadora Ejemplo - Utilidad de creación de Llave privada y CSR"
        Me.creaKeyCSR.ResumeLayout(False)
        Me.creaKeyCSR.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPais As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartamento As System.Windows.Forms.TextBox
    Friend WithEvents txtCiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents txtArea As System.Windows.Forms.TextBox
    Friend WithEvents txtNombreComun As System.Windows.Forms.TextBox
    Friend WithEvents lblPais As System.Windows.Forms.Label
    Friend WithEvents lblDepartamento As System.Windows.Forms.Label
    Friend WithEvents lblCiudad As System.Windows.Forms.Label
    Friend WithEvents lblEmpresa As System.Windows.Forms.Label
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents lblNombreComun As System.Windows.Forms.Label
    Friend WithEvents cmdGenerar As System.Windows.Forms.Button
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents creaKeyCSR As System.Windows.Forms.GroupBox
    Friend WithEvents abrirArchivo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtRutaKey As System.Windows.Forms.TextBox
    Friend WithEvents txtRutaPEM As System.Windows.Forms.TextBox
    Friend WithEvents lblLlavePrivada As System.Windows.Forms.Label
    Friend WithEvents lblPem As System.Windows.Forms.Label
    Friend WithEvents btnAbrirKey As System.Windows.Forms.Button
    Friend WithEvents btnAbrirPEM As System.Windows.Forms.Button
    Friend WithEvents btnGeneraP12 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dlgGuardarEn As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnGuardarEn As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtGuardarEn As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtClavePEM As System.Windows.Forms.TextBox
    Friend WithEvents btnRutaGuardar As System.Windows.Forms.Button
    Friend WithEvents lblGuardarEn As System.Windows.Forms.Label
    Friend WithEvents txtRutaArchivos As System.Windows.Forms.TextBox
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnLimpiar As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
