<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguracion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracion))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnlogo = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtLogo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtEmailConf = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTerminosCondiciones = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboMoneda = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnGuardarconf = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCiudad = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.txtRut = New System.Windows.Forms.TextBox()
        Me.txtGiro = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rdbNoImpCondiciones = New System.Windows.Forms.RadioButton()
        Me.rdbSiImpCondiciones = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdbnoetiq = New System.Windows.Forms.RadioButton()
        Me.rdbsietiq = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nucopsal = New System.Windows.Forms.NumericUpDown()
        Me.rdbnosal = New System.Windows.Forms.RadioButton()
        Me.rdbsisal = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nupcopin = New System.Windows.Forms.NumericUpDown()
        Me.rdbnoin = New System.Windows.Forms.RadioButton()
        Me.rdbsiin = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnGuardarImp = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cboEncriptacion = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtServerSmpt = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdbNoEmailComp = New System.Windows.Forms.RadioButton()
        Me.rdbSiEmailComp = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtwsp = New System.Windows.Forms.TextBox()
        Me.lblsuccess = New System.Windows.Forms.Label()
        Me.btnenviaemail = New System.Windows.Forms.Button()
        Me.btnguardar = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblIDConf = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rdbNoLogo = New System.Windows.Forms.RadioButton()
        Me.rdbSiLogo = New System.Windows.Forms.RadioButton()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.rdbNoCodigoBarra = New System.Windows.Forms.RadioButton()
        Me.rdbSiCodigoBarra = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.nucopsal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.nupcopin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Controls.Add(Me.lblIDConf)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1272, 1065)
        Me.Panel2.TabIndex = 25
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.Location = New System.Drawing.Point(24, 10)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1226, 1048)
        Me.TabControl1.TabIndex = 32
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnlogo)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.txtLogo)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.txtEmailConf)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtTerminosCondiciones)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.cboMoneda)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.btnGuardarconf)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtTelefono)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtCiudad)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtNombre)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtDireccion)
        Me.TabPage1.Controls.Add(Me.txtRut)
        Me.TabPage1.Controls.Add(Me.txtGiro)
        Me.TabPage1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.TabPage1.Location = New System.Drawing.Point(8, 51)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage1.Size = New System.Drawing.Size(1210, 989)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "NEGOCIO"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnlogo
        '
        Me.btnlogo.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlogo.ForeColor = System.Drawing.SystemColors.InfoText
        Me.btnlogo.Location = New System.Drawing.Point(208, 15)
        Me.btnlogo.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnlogo.Name = "btnlogo"
        Me.btnlogo.Size = New System.Drawing.Size(150, 65)
        Me.btnlogo.TabIndex = 39
        Me.btnlogo.Text = "Buscar"
        Me.btnlogo.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label18.Location = New System.Drawing.Point(42, 42)
        Me.Label18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 37)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "LOGO"
        '
        'txtLogo
        '
        Me.txtLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogo.Location = New System.Drawing.Point(370, 31)
        Me.txtLogo.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtLogo.MaxLength = 250
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.Size = New System.Drawing.Size(708, 44)
        Me.txtLogo.TabIndex = 38
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label17.Location = New System.Drawing.Point(48, 573)
        Me.Label17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 37)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "EMAIL"
        '
        'txtEmailConf
        '
        Me.txtEmailConf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailConf.Location = New System.Drawing.Point(370, 560)
        Me.txtEmailConf.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtEmailConf.MaxLength = 50
        Me.txtEmailConf.Name = "txtEmailConf"
        Me.txtEmailConf.Size = New System.Drawing.Size(708, 44)
        Me.txtEmailConf.TabIndex = 35
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label13.Location = New System.Drawing.Point(42, 690)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(220, 37)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "CONDICIONES"
        '
        'txtTerminosCondiciones
        '
        Me.txtTerminosCondiciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTerminosCondiciones.Location = New System.Drawing.Point(268, 621)
        Me.txtTerminosCondiciones.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtTerminosCondiciones.MaxLength = 2000
        Me.txtTerminosCondiciones.Multiline = True
        Me.txtTerminosCondiciones.Name = "txtTerminosCondiciones"
        Me.txtTerminosCondiciones.Size = New System.Drawing.Size(926, 173)
        Me.txtTerminosCondiciones.TabIndex = 33
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label8.Location = New System.Drawing.Point(42, 644)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(207, 37)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "TÉRMINOS Y "
        '
        'cboMoneda
        '
        Me.cboMoneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMoneda.FormattingEnabled = True
        Me.cboMoneda.Location = New System.Drawing.Point(370, 98)
        Me.cboMoneda.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cboMoneda.Name = "cboMoneda"
        Me.cboMoneda.Size = New System.Drawing.Size(708, 45)
        Me.cboMoneda.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(42, 121)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 37)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "MONEDA"
        '
        'btnGuardarconf
        '
        Me.btnGuardarconf.BackgroundImage = My.Resources.Resources.save
        Me.btnGuardarconf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGuardarconf.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnGuardarconf.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnGuardarconf.Location = New System.Drawing.Point(166, 830)
        Me.btnGuardarconf.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnGuardarconf.Name = "btnGuardarconf"
        Me.btnGuardarconf.Size = New System.Drawing.Size(912, 90)
        Me.btnGuardarconf.TabIndex = 7
        Me.btnGuardarconf.Text = "Guardar"
        Me.btnGuardarconf.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label7.Location = New System.Drawing.Point(42, 262)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 37)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "RUT / RUC"
        '
        'txtTelefono
        '
        Me.txtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(370, 496)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtTelefono.MaxLength = 100
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(708, 44)
        Me.txtTelefono.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label6.Location = New System.Drawing.Point(40, 319)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 37)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "GIRO"
        '
        'txtCiudad
        '
        Me.txtCiudad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCiudad.Location = New System.Drawing.Point(370, 437)
        Me.txtCiudad.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtCiudad.MaxLength = 200
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.Size = New System.Drawing.Size(708, 44)
        Me.txtCiudad.TabIndex = 30
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label4.Location = New System.Drawing.Point(42, 183)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 37)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "NOMBRE"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label10.Location = New System.Drawing.Point(42, 519)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(174, 37)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "TELÉFONO"
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(370, 171)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(708, 44)
        Me.txtNombre.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label11.Location = New System.Drawing.Point(40, 446)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(134, 37)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "CIUDAD"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label9.Location = New System.Drawing.Point(40, 385)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(181, 37)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "DIRECCIÓN"
        '
        'txtDireccion
        '
        Me.txtDireccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccion.Location = New System.Drawing.Point(370, 373)
        Me.txtDireccion.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtDireccion.MaxLength = 200
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(708, 44)
        Me.txtDireccion.TabIndex = 27
        '
        'txtRut
        '
        Me.txtRut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRut.Location = New System.Drawing.Point(370, 238)
        Me.txtRut.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtRut.MaxLength = 15
        Me.txtRut.Name = "txtRut"
        Me.txtRut.Size = New System.Drawing.Size(708, 44)
        Me.txtRut.TabIndex = 25
        '
        'txtGiro
        '
        Me.txtGiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGiro.Location = New System.Drawing.Point(370, 306)
        Me.txtGiro.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtGiro.MaxLength = 200
        Me.txtGiro.Name = "txtGiro"
        Me.txtGiro.Size = New System.Drawing.Size(708, 44)
        Me.txtGiro.TabIndex = 26
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Panel8)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.btnGuardarImp)
        Me.TabPage2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TabPage2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.TabPage2.Location = New System.Drawing.Point(8, 51)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1210, 1145)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "IMPRESIONES"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rdbNoImpCondiciones)
        Me.Panel6.Controls.Add(Me.rdbSiImpCondiciones)
        Me.Panel6.Location = New System.Drawing.Point(732, 400)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(302, 135)
        Me.Panel6.TabIndex = 29
        '
        'rdbNoImpCondiciones
        '
        Me.rdbNoImpCondiciones.AutoSize = True
        Me.rdbNoImpCondiciones.Checked = True
        Me.rdbNoImpCondiciones.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbNoImpCondiciones.Location = New System.Drawing.Point(170, 46)
        Me.rdbNoImpCondiciones.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbNoImpCondiciones.Name = "rdbNoImpCondiciones"
        Me.rdbNoImpCondiciones.Size = New System.Drawing.Size(92, 41)
        Me.rdbNoImpCondiciones.TabIndex = 24
        Me.rdbNoImpCondiciones.TabStop = True
        Me.rdbNoImpCondiciones.Text = "NO"
        Me.rdbNoImpCondiciones.UseVisualStyleBackColor = True
        '
        'rdbSiImpCondiciones
        '
        Me.rdbSiImpCondiciones.AutoSize = True
        Me.rdbSiImpCondiciones.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbSiImpCondiciones.Location = New System.Drawing.Point(34, 46)
        Me.rdbSiImpCondiciones.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbSiImpCondiciones.Name = "rdbSiImpCondiciones"
        Me.rdbSiImpCondiciones.Size = New System.Drawing.Size(75, 41)
        Me.rdbSiImpCondiciones.TabIndex = 23
        Me.rdbSiImpCondiciones.Text = "SI"
        Me.rdbSiImpCondiciones.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label24.Location = New System.Drawing.Point(631, 357)
        Me.Label24.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(483, 37)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "¿Imprime Condiciones Servicio?"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdbnoetiq)
        Me.Panel1.Controls.Add(Me.rdbsietiq)
        Me.Panel1.Location = New System.Drawing.Point(187, 400)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(302, 135)
        Me.Panel1.TabIndex = 27
        '
        'rdbnoetiq
        '
        Me.rdbnoetiq.AutoSize = True
        Me.rdbnoetiq.Checked = True
        Me.rdbnoetiq.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbnoetiq.Location = New System.Drawing.Point(170, 46)
        Me.rdbnoetiq.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbnoetiq.Name = "rdbnoetiq"
        Me.rdbnoetiq.Size = New System.Drawing.Size(92, 41)
        Me.rdbnoetiq.TabIndex = 24
        Me.rdbnoetiq.TabStop = True
        Me.rdbnoetiq.Text = "NO"
        Me.rdbnoetiq.UseVisualStyleBackColor = True
        '
        'rdbsietiq
        '
        Me.rdbsietiq.AutoSize = True
        Me.rdbsietiq.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbsietiq.Location = New System.Drawing.Point(34, 46)
        Me.rdbsietiq.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbsietiq.Name = "rdbsietiq"
        Me.rdbsietiq.Size = New System.Drawing.Size(75, 41)
        Me.rdbsietiq.TabIndex = 23
        Me.rdbsietiq.Text = "SI"
        Me.rdbsietiq.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label20.Location = New System.Drawing.Point(167, 357)
        Me.Label20.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(340, 37)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "¿Imprime etiquetado?"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.nucopsal)
        Me.Panel5.Controls.Add(Me.rdbnosal)
        Me.Panel5.Controls.Add(Me.rdbsisal)
        Me.Panel5.Location = New System.Drawing.Point(694, 104)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(382, 210)
        Me.Panel5.TabIndex = 25
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label5.Location = New System.Drawing.Point(46, 131)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 37)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Copias"
        Me.Label5.Visible = False
        '
        'nucopsal
        '
        Me.nucopsal.Location = New System.Drawing.Point(174, 129)
        Me.nucopsal.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.nucopsal.Name = "nucopsal"
        Me.nucopsal.Size = New System.Drawing.Size(130, 45)
        Me.nucopsal.TabIndex = 25
        '
        'rdbnosal
        '
        Me.rdbnosal.AutoSize = True
        Me.rdbnosal.Checked = True
        Me.rdbnosal.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbnosal.Location = New System.Drawing.Point(214, 46)
        Me.rdbnosal.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbnosal.Name = "rdbnosal"
        Me.rdbnosal.Size = New System.Drawing.Size(92, 41)
        Me.rdbnosal.TabIndex = 24
        Me.rdbnosal.TabStop = True
        Me.rdbnosal.Text = "NO"
        Me.rdbnosal.UseVisualStyleBackColor = True
        '
        'rdbsisal
        '
        Me.rdbsisal.AutoSize = True
        Me.rdbsisal.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbsisal.Location = New System.Drawing.Point(68, 46)
        Me.rdbsisal.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbsisal.Name = "rdbsisal"
        Me.rdbsisal.Size = New System.Drawing.Size(75, 41)
        Me.rdbsisal.TabIndex = 23
        Me.rdbsisal.Text = "SI"
        Me.rdbsisal.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.nupcopin)
        Me.Panel4.Controls.Add(Me.rdbnoin)
        Me.Panel4.Controls.Add(Me.rdbsiin)
        Me.Panel4.Location = New System.Drawing.Point(134, 104)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(382, 210)
        Me.Panel4.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label3.Location = New System.Drawing.Point(46, 131)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 37)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Copias"
        Me.Label3.Visible = False
        '
        'nupcopin
        '
        Me.nupcopin.Location = New System.Drawing.Point(174, 129)
        Me.nupcopin.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.nupcopin.Name = "nupcopin"
        Me.nupcopin.Size = New System.Drawing.Size(130, 45)
        Me.nupcopin.TabIndex = 25
        '
        'rdbnoin
        '
        Me.rdbnoin.AutoSize = True
        Me.rdbnoin.Checked = True
        Me.rdbnoin.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbnoin.Location = New System.Drawing.Point(214, 46)
        Me.rdbnoin.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbnoin.Name = "rdbnoin"
        Me.rdbnoin.Size = New System.Drawing.Size(92, 41)
        Me.rdbnoin.TabIndex = 24
        Me.rdbnoin.TabStop = True
        Me.rdbnoin.Text = "NO"
        Me.rdbnoin.UseVisualStyleBackColor = True
        '
        'rdbsiin
        '
        Me.rdbsiin.AutoSize = True
        Me.rdbsiin.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbsiin.Location = New System.Drawing.Point(68, 46)
        Me.rdbsiin.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbsiin.Name = "rdbsiin"
        Me.rdbsiin.Size = New System.Drawing.Size(75, 41)
        Me.rdbsiin.TabIndex = 23
        Me.rdbsiin.Text = "SI"
        Me.rdbsiin.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label2.Location = New System.Drawing.Point(102, 62)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(447, 37)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "¿Imprime ingreso de prenda?"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label12.Location = New System.Drawing.Point(670, 61)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(423, 37)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "¿Imprime al pagar servicio?"
        '
        'btnGuardarImp
        '
        Me.btnGuardarImp.BackgroundImage = My.Resources.Resources.save
        Me.btnGuardarImp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGuardarImp.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnGuardarImp.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnGuardarImp.Location = New System.Drawing.Point(117, 801)
        Me.btnGuardarImp.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnGuardarImp.Name = "btnGuardarImp"
        Me.btnGuardarImp.Size = New System.Drawing.Size(966, 90)
        Me.btnGuardarImp.TabIndex = 7
        Me.btnGuardarImp.Text = "Guardar"
        Me.btnGuardarImp.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cboEncriptacion)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.txtPort)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.txtServerSmpt)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.txtwsp)
        Me.TabPage3.Controls.Add(Me.lblsuccess)
        Me.TabPage3.Controls.Add(Me.btnenviaemail)
        Me.TabPage3.Controls.Add(Me.btnguardar)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.txtemail)
        Me.TabPage3.Controls.Add(Me.txtPassword)
        Me.TabPage3.Location = New System.Drawing.Point(8, 51)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabPage3.Size = New System.Drawing.Size(1210, 1145)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "EMAIL"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cboEncriptacion
        '
        Me.cboEncriptacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEncriptacion.FormattingEnabled = True
        Me.cboEncriptacion.Items.AddRange(New Object() {"SSL", "TLS"})
        Me.cboEncriptacion.Location = New System.Drawing.Point(386, 108)
        Me.cboEncriptacion.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cboEncriptacion.Name = "cboEncriptacion"
        Me.cboEncriptacion.Size = New System.Drawing.Size(264, 45)
        Me.cboEncriptacion.TabIndex = 44
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label23.Location = New System.Drawing.Point(58, 121)
        Me.Label23.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(236, 37)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "ENCRIPTACIÓN"
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.Location = New System.Drawing.Point(930, 35)
        Me.txtPort.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtPort.MaxLength = 4
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(164, 44)
        Me.txtPort.TabIndex = 42
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label22.Location = New System.Drawing.Point(738, 42)
        Me.Label22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(145, 37)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "PUERTO "
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label21.Location = New System.Drawing.Point(58, 48)
        Me.Label21.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 37)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "SERVIDOR "
        '
        'txtServerSmpt
        '
        Me.txtServerSmpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServerSmpt.Location = New System.Drawing.Point(386, 35)
        Me.txtServerSmpt.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtServerSmpt.MaxLength = 100
        Me.txtServerSmpt.Name = "txtServerSmpt"
        Me.txtServerSmpt.Size = New System.Drawing.Size(264, 44)
        Me.txtServerSmpt.TabIndex = 40
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdbNoEmailComp)
        Me.Panel3.Controls.Add(Me.rdbSiEmailComp)
        Me.Panel3.Location = New System.Drawing.Point(386, 385)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(302, 135)
        Me.Panel3.TabIndex = 38
        Me.Panel3.Visible = False
        '
        'rdbNoEmailComp
        '
        Me.rdbNoEmailComp.AutoSize = True
        Me.rdbNoEmailComp.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbNoEmailComp.Location = New System.Drawing.Point(170, 46)
        Me.rdbNoEmailComp.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbNoEmailComp.Name = "rdbNoEmailComp"
        Me.rdbNoEmailComp.Size = New System.Drawing.Size(92, 41)
        Me.rdbNoEmailComp.TabIndex = 24
        Me.rdbNoEmailComp.TabStop = True
        Me.rdbNoEmailComp.Text = "NO"
        Me.rdbNoEmailComp.UseVisualStyleBackColor = True
        '
        'rdbSiEmailComp
        '
        Me.rdbSiEmailComp.AutoSize = True
        Me.rdbSiEmailComp.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbSiEmailComp.Location = New System.Drawing.Point(34, 46)
        Me.rdbSiEmailComp.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rdbSiEmailComp.Name = "rdbSiEmailComp"
        Me.rdbSiEmailComp.Size = New System.Drawing.Size(75, 41)
        Me.rdbSiEmailComp.TabIndex = 23
        Me.rdbSiEmailComp.TabStop = True
        Me.rdbSiEmailComp.Text = "SI"
        Me.rdbSiEmailComp.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label19.Location = New System.Drawing.Point(58, 423)
        Me.Label19.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(342, 90)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Envia Orden por Email a Cliente"
        Me.Label19.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label15.Location = New System.Drawing.Point(58, 319)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(186, 37)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "WHATSAPP"
        '
        'txtwsp
        '
        Me.txtwsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwsp.Location = New System.Drawing.Point(386, 312)
        Me.txtwsp.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtwsp.MaxLength = 15
        Me.txtwsp.Name = "txtwsp"
        Me.txtwsp.Size = New System.Drawing.Size(708, 44)
        Me.txtwsp.TabIndex = 36
        '
        'lblsuccess
        '
        Me.lblsuccess.AutoSize = True
        Me.lblsuccess.Location = New System.Drawing.Point(190, 592)
        Me.lblsuccess.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblsuccess.Name = "lblsuccess"
        Me.lblsuccess.Size = New System.Drawing.Size(36, 37)
        Me.lblsuccess.TabIndex = 34
        Me.lblsuccess.Text = "0"
        Me.lblsuccess.Visible = False
        '
        'btnenviaemail
        '
        Me.btnenviaemail.BackgroundImage = My.Resources.Resources.import
        Me.btnenviaemail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnenviaemail.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnenviaemail.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnenviaemail.Location = New System.Drawing.Point(658, 544)
        Me.btnenviaemail.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnenviaemail.Name = "btnenviaemail"
        Me.btnenviaemail.Size = New System.Drawing.Size(440, 90)
        Me.btnenviaemail.TabIndex = 33
        Me.btnenviaemail.Text = "Envia email prueba"
        Me.btnenviaemail.UseVisualStyleBackColor = True
        '
        'btnguardar
        '
        Me.btnguardar.BackgroundImage = My.Resources.Resources.save
        Me.btnguardar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnguardar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnguardar.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnguardar.Location = New System.Drawing.Point(658, 646)
        Me.btnguardar.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnguardar.Name = "btnguardar"
        Me.btnguardar.Size = New System.Drawing.Size(440, 90)
        Me.btnguardar.TabIndex = 27
        Me.btnguardar.Text = "Guardar"
        Me.btnguardar.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label14.Location = New System.Drawing.Point(58, 258)
        Me.Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(217, 37)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "CONTRASEÑA"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label16.Location = New System.Drawing.Point(58, 196)
        Me.Label16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 37)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "EMAIL"
        '
        'txtemail
        '
        Me.txtemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.Location = New System.Drawing.Point(386, 177)
        Me.txtemail.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtemail.MaxLength = 100
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(708, 44)
        Me.txtemail.TabIndex = 31
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(386, 244)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtPassword.MaxLength = 100
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(708, 44)
        Me.txtPassword.TabIndex = 32
        '
        'lblIDConf
        '
        Me.lblIDConf.AutoSize = True
        Me.lblIDConf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDConf.ForeColor = System.Drawing.Color.Green
        Me.lblIDConf.Location = New System.Drawing.Point(42, 10)
        Me.lblIDConf.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblIDConf.Name = "lblIDConf"
        Me.lblIDConf.Size = New System.Drawing.Size(27, 30)
        Me.lblIDConf.TabIndex = 19
        Me.lblIDConf.Text = "1"
        Me.lblIDConf.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "JPG Files|*.jpg|PNG Files|*.png|JPEG Files| *.JPG|GIF Files|*.GIF|WIndows Bitmaps|" & _
    "*.BMP"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rdbNoLogo)
        Me.Panel7.Controls.Add(Me.rdbSiLogo)
        Me.Panel7.Location = New System.Drawing.Point(732, 619)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(302, 135)
        Me.Panel7.TabIndex = 33
        '
        'rdbNoLogo
        '
        Me.rdbNoLogo.AutoSize = True
        Me.rdbNoLogo.Checked = True
        Me.rdbNoLogo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbNoLogo.Location = New System.Drawing.Point(170, 46)
        Me.rdbNoLogo.Margin = New System.Windows.Forms.Padding(6)
        Me.rdbNoLogo.Name = "rdbNoLogo"
        Me.rdbNoLogo.Size = New System.Drawing.Size(92, 41)
        Me.rdbNoLogo.TabIndex = 24
        Me.rdbNoLogo.TabStop = True
        Me.rdbNoLogo.Text = "NO"
        Me.rdbNoLogo.UseVisualStyleBackColor = True
        '
        'rdbSiLogo
        '
        Me.rdbSiLogo.AutoSize = True
        Me.rdbSiLogo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbSiLogo.Location = New System.Drawing.Point(34, 46)
        Me.rdbSiLogo.Margin = New System.Windows.Forms.Padding(6)
        Me.rdbSiLogo.Name = "rdbSiLogo"
        Me.rdbSiLogo.Size = New System.Drawing.Size(75, 41)
        Me.rdbSiLogo.TabIndex = 23
        Me.rdbSiLogo.Text = "SI"
        Me.rdbSiLogo.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label25.Location = New System.Drawing.Point(759, 576)
        Me.Label25.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(243, 37)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "¿Imprime logo?"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.rdbNoCodigoBarra)
        Me.Panel8.Controls.Add(Me.rdbSiCodigoBarra)
        Me.Panel8.Location = New System.Drawing.Point(187, 619)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(302, 135)
        Me.Panel8.TabIndex = 31
        '
        'rdbNoCodigoBarra
        '
        Me.rdbNoCodigoBarra.AutoSize = True
        Me.rdbNoCodigoBarra.Checked = True
        Me.rdbNoCodigoBarra.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbNoCodigoBarra.Location = New System.Drawing.Point(170, 46)
        Me.rdbNoCodigoBarra.Margin = New System.Windows.Forms.Padding(6)
        Me.rdbNoCodigoBarra.Name = "rdbNoCodigoBarra"
        Me.rdbNoCodigoBarra.Size = New System.Drawing.Size(92, 41)
        Me.rdbNoCodigoBarra.TabIndex = 24
        Me.rdbNoCodigoBarra.TabStop = True
        Me.rdbNoCodigoBarra.Text = "NO"
        Me.rdbNoCodigoBarra.UseVisualStyleBackColor = True
        '
        'rdbSiCodigoBarra
        '
        Me.rdbSiCodigoBarra.AutoSize = True
        Me.rdbSiCodigoBarra.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdbSiCodigoBarra.Location = New System.Drawing.Point(34, 46)
        Me.rdbSiCodigoBarra.Margin = New System.Windows.Forms.Padding(6)
        Me.rdbSiCodigoBarra.Name = "rdbSiCodigoBarra"
        Me.rdbSiCodigoBarra.Size = New System.Drawing.Size(75, 41)
        Me.rdbSiCodigoBarra.TabIndex = 23
        Me.rdbSiCodigoBarra.Text = "SI"
        Me.rdbSiCodigoBarra.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label26.Location = New System.Drawing.Point(140, 576)
        Me.Label26.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(409, 37)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "¿Imprime código de barra?"
        '
        'frmConfiguracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 1071)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfiguracion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONFIGURACION"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.nucopsal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nupcopin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblIDConf As System.Windows.Forms.Label
    Friend WithEvents cboMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnGuardarconf As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents txtGiro As System.Windows.Forms.TextBox
    Friend WithEvents txtRut As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtCiudad As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nucopsal As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdbnosal As System.Windows.Forms.RadioButton
    Friend WithEvents rdbsisal As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nupcopin As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdbnoin As System.Windows.Forms.RadioButton
    Friend WithEvents rdbsiin As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnGuardarImp As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTerminosCondiciones As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnenviaemail As System.Windows.Forms.Button
    Friend WithEvents btnguardar As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblsuccess As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtwsp As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtEmailConf As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtLogo As System.Windows.Forms.TextBox
    Friend WithEvents btnlogo As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdbnoetiq As System.Windows.Forms.RadioButton
    Friend WithEvents rdbsietiq As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdbNoEmailComp As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSiEmailComp As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboEncriptacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtServerSmpt As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rdbNoImpCondiciones As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSiImpCondiciones As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rdbNoLogo As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSiLogo As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents rdbNoCodigoBarra As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSiCodigoBarra As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label

End Class
