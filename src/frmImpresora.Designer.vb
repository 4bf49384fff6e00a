<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpresora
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpresora))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboDefinido = New System.Windows.Forms.ComboBox()
        Me.txtalto = New System.Windows.Forms.TextBox()
        Me.txtancho = New System.Windows.Forms.TextBox()
        Me.btnValoresdefecto = New System.Windows.Forms.Button()
        Me.btnSeleccionar = New System.Windows.Forms.Button()
        Me.btnGuardarconf = New System.Windows.Forms.Button()
        Me.lblimpresoraactual = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblIDConf = New System.Windows.Forms.Label()
        Me.prdImpresoras = New System.Windows.Forms.PrintDialog()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.lblIDConf)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1488, 423)
        Me.Panel2.TabIndex = 26
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.cboDefinido)
        Me.Panel3.Controls.Add(Me.txtalto)
        Me.Panel3.Controls.Add(Me.txtancho)
        Me.Panel3.Controls.Add(Me.btnValoresdefecto)
        Me.Panel3.Controls.Add(Me.btnSeleccionar)
        Me.Panel3.Controls.Add(Me.btnGuardarconf)
        Me.Panel3.Controls.Add(Me.lblimpresoraactual)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(24, 46)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1440, 354)
        Me.Panel3.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label2.Location = New System.Drawing.Point(32, 106)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 37)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Anchos definidos"
        '
        'cboDefinido
        '
        Me.cboDefinido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDefinido.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.cboDefinido.FormattingEnabled = True
        Me.cboDefinido.Items.AddRange(New Object() {"5.7 cm.", "8 cm. Tamaño standard", "11 cm."})
        Me.cboDefinido.Location = New System.Drawing.Point(316, 106)
        Me.cboDefinido.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cboDefinido.Name = "cboDefinido"
        Me.cboDefinido.Size = New System.Drawing.Size(456, 45)
        Me.cboDefinido.TabIndex = 34
        '
        'txtalto
        '
        Me.txtalto.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.txtalto.Location = New System.Drawing.Point(316, 183)
        Me.txtalto.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtalto.MaxLength = 4
        Me.txtalto.Name = "txtalto"
        Me.txtalto.Size = New System.Drawing.Size(456, 45)
        Me.txtalto.TabIndex = 33
        '
        'txtancho
        '
        Me.txtancho.Enabled = False
        Me.txtancho.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.txtancho.Location = New System.Drawing.Point(854, 106)
        Me.txtancho.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtancho.MaxLength = 4
        Me.txtancho.Name = "txtancho"
        Me.txtancho.Size = New System.Drawing.Size(346, 45)
        Me.txtancho.TabIndex = 32
        '
        'btnValoresdefecto
        '
        Me.btnValoresdefecto.BackgroundImage = My.Resources.Resources.edit
        Me.btnValoresdefecto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnValoresdefecto.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnValoresdefecto.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnValoresdefecto.Location = New System.Drawing.Point(764, 244)
        Me.btnValoresdefecto.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnValoresdefecto.Name = "btnValoresdefecto"
        Me.btnValoresdefecto.Size = New System.Drawing.Size(440, 90)
        Me.btnValoresdefecto.TabIndex = 21
        Me.btnValoresdefecto.Text = "Valores por defecto"
        Me.btnValoresdefecto.UseVisualStyleBackColor = True
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSeleccionar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnSeleccionar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSeleccionar.Image = My.Resources.Resources.impresora
        Me.btnSeleccionar.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSeleccionar.Location = New System.Drawing.Point(24, 15)
        Me.btnSeleccionar.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(484, 50)
        Me.btnSeleccionar.TabIndex = 24
        Me.btnSeleccionar.Text = "Seleccionar Impresora"
        Me.btnSeleccionar.UseVisualStyleBackColor = True
        '
        'btnGuardarconf
        '
        Me.btnGuardarconf.BackgroundImage = My.Resources.Resources.save
        Me.btnGuardarconf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGuardarconf.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnGuardarconf.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnGuardarconf.Location = New System.Drawing.Point(280, 244)
        Me.btnGuardarconf.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnGuardarconf.Name = "btnGuardarconf"
        Me.btnGuardarconf.Size = New System.Drawing.Size(440, 90)
        Me.btnGuardarconf.TabIndex = 7
        Me.btnGuardarconf.Text = "Guardar"
        Me.btnGuardarconf.UseVisualStyleBackColor = True
        '
        'lblimpresoraactual
        '
        Me.lblimpresoraactual.AutoSize = True
        Me.lblimpresoraactual.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblimpresoraactual.ForeColor = System.Drawing.Color.Green
        Me.lblimpresoraactual.Location = New System.Drawing.Point(600, 35)
        Me.lblimpresoraactual.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblimpresoraactual.Name = "lblimpresoraactual"
        Me.lblimpresoraactual.Size = New System.Drawing.Size(0, 30)
        Me.lblimpresoraactual.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label3.Location = New System.Drawing.Point(30, 194)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(264, 37)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Espacio fin papel"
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
        Me.lblIDConf.Text = "2"
        Me.lblIDConf.Visible = False
        '
        'prdImpresoras
        '
        Me.prdImpresoras.UseEXDialog = True
        '
        'frmImpresora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1488, 423)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImpresora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impresora"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblimpresoraactual As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblIDConf As System.Windows.Forms.Label
    Friend WithEvents btnGuardarconf As System.Windows.Forms.Button
    Friend WithEvents btnValoresdefecto As System.Windows.Forms.Button
    Friend WithEvents btnSeleccionar As System.Windows.Forms.Button
    Friend WithEvents txtalto As System.Windows.Forms.TextBox
    Friend WithEvents txtancho As System.Windows.Forms.TextBox
    Friend WithEvents prdImpresoras As System.Windows.Forms.PrintDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboDefinido As System.Windows.Forms.ComboBox
End Class
