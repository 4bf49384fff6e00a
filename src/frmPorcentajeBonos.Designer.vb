<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPorcentajeBonos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPorcentajeBonos))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboOperario = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboCategoria = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.dgvPorcentajes = New System.Windows.Forms.DataGridView()
        Me.txtIDPorcentajeBono = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPorcentaje = New System.Windows.Forms.TextBox()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnModificar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboOperarioB = New System.Windows.Forms.ComboBox()
        Me.cboFamiliaB = New System.Windows.Forms.ComboBox()
        Me.rdTodos = New System.Windows.Forms.RadioButton()
        Me.rdOperario = New System.Windows.Forms.RadioButton()
        Me.rdFamilia = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvPorcentajes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cboOperario)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cboCategoria)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnEliminar)
        Me.Panel1.Controls.Add(Me.dgvPorcentajes)
        Me.Panel1.Controls.Add(Me.txtIDPorcentajeBono)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtPorcentaje)
        Me.Panel1.Controls.Add(Me.btnNuevo)
        Me.Panel1.Controls.Add(Me.btnGuardar)
        Me.Panel1.Controls.Add(Me.btnModificar)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(5, 118)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(918, 369)
        Me.Panel1.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label4.Location = New System.Drawing.Point(186, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 19)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "%"
        '
        'cboOperario
        '
        Me.cboOperario.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cboOperario.Enabled = False
        Me.cboOperario.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.cboOperario.FormattingEnabled = True
        Me.cboOperario.Location = New System.Drawing.Point(148, 113)
        Me.cboOperario.Name = "cboOperario"
        Me.cboOperario.Size = New System.Drawing.Size(222, 27)
        Me.cboOperario.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label2.Location = New System.Drawing.Point(24, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 19)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "OPERARIO"
        '
        'cboCategoria
        '
        Me.cboCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cboCategoria.Enabled = False
        Me.cboCategoria.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.cboCategoria.FormattingEnabled = True
        Me.cboCategoria.Location = New System.Drawing.Point(148, 73)
        Me.cboCategoria.Name = "cboCategoria"
        Me.cboCategoria.Size = New System.Drawing.Size(222, 27)
        Me.cboCategoria.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label3.Location = New System.Drawing.Point(24, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 19)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "FAMILIA"
        '
        'btnEliminar
        '
        Me.btnEliminar.BackgroundImage = My.Resources.Resources.delete
        Me.btnEliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEliminar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnEliminar.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnEliminar.Location = New System.Drawing.Point(78, 281)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(124, 47)
        Me.btnEliminar.TabIndex = 26
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.UseVisualStyleBackColor = True
        '
        'dgvPorcentajes
        '
        Me.dgvPorcentajes.AllowUserToDeleteRows = False
        Me.dgvPorcentajes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPorcentajes.Location = New System.Drawing.Point(449, 3)
        Me.dgvPorcentajes.MultiSelect = False
        Me.dgvPorcentajes.Name = "dgvPorcentajes"
        Me.dgvPorcentajes.ReadOnly = True
        Me.dgvPorcentajes.Size = New System.Drawing.Size(463, 361)
        Me.dgvPorcentajes.TabIndex = 25
        '
        'txtIDPorcentajeBono
        '
        Me.txtIDPorcentajeBono.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtIDPorcentajeBono.Enabled = False
        Me.txtIDPorcentajeBono.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.txtIDPorcentajeBono.ForeColor = System.Drawing.Color.Black
        Me.txtIDPorcentajeBono.Location = New System.Drawing.Point(148, 33)
        Me.txtIDPorcentajeBono.MaxLength = 13
        Me.txtIDPorcentajeBono.Name = "txtIDPorcentajeBono"
        Me.txtIDPorcentajeBono.Size = New System.Drawing.Size(222, 26)
        Me.txtIDPorcentajeBono.TabIndex = 23
        Me.txtIDPorcentajeBono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label11.Location = New System.Drawing.Point(24, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 19)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "ID"
        '
        'txtPorcentaje
        '
        Me.txtPorcentaje.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtPorcentaje.Enabled = False
        Me.txtPorcentaje.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.txtPorcentaje.ForeColor = System.Drawing.Color.Black
        Me.txtPorcentaje.Location = New System.Drawing.Point(220, 153)
        Me.txtPorcentaje.MaxLength = 3
        Me.txtPorcentaje.Name = "txtPorcentaje"
        Me.txtPorcentaje.Size = New System.Drawing.Size(150, 26)
        Me.txtPorcentaje.TabIndex = 3
        Me.txtPorcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnNuevo
        '
        Me.btnNuevo.BackgroundImage = My.Resources.Resources.add
        Me.btnNuevo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnNuevo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnNuevo.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnNuevo.Location = New System.Drawing.Point(78, 228)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(124, 47)
        Me.btnNuevo.TabIndex = 0
        Me.btnNuevo.Text = "Nuevo"
        Me.btnNuevo.UseVisualStyleBackColor = True
        '
        'btnGuardar
        '
        Me.btnGuardar.BackgroundImage = My.Resources.Resources.save
        Me.btnGuardar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnGuardar.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnGuardar.Location = New System.Drawing.Point(227, 281)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(130, 47)
        Me.btnGuardar.TabIndex = 7
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'btnModificar
        '
        Me.btnModificar.BackgroundImage = My.Resources.Resources.edit
        Me.btnModificar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnModificar.Enabled = False
        Me.btnModificar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnModificar.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnModificar.Location = New System.Drawing.Point(227, 228)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(130, 47)
        Me.btnModificar.TabIndex = 4
        Me.btnModificar.Text = "Modificar"
        Me.btnModificar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(24, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "PORCENTAJE"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.cboOperarioB)
        Me.GroupBox1.Controls.Add(Me.cboFamiliaB)
        Me.GroupBox1.Controls.Add(Me.rdTodos)
        Me.GroupBox1.Controls.Add(Me.rdOperario)
        Me.GroupBox1.Controls.Add(Me.rdFamilia)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox1.Location = New System.Drawing.Point(5, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(918, 100)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Buscar por"
        '
        'cboOperarioB
        '
        Me.cboOperarioB.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cboOperarioB.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.cboOperarioB.FormattingEnabled = True
        Me.cboOperarioB.Location = New System.Drawing.Point(369, 57)
        Me.cboOperarioB.Name = "cboOperarioB"
        Me.cboOperarioB.Size = New System.Drawing.Size(222, 27)
        Me.cboOperarioB.TabIndex = 31
        '
        'cboFamiliaB
        '
        Me.cboFamiliaB.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cboFamiliaB.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.cboFamiliaB.FormattingEnabled = True
        Me.cboFamiliaB.Location = New System.Drawing.Point(55, 57)
        Me.cboFamiliaB.Name = "cboFamiliaB"
        Me.cboFamiliaB.Size = New System.Drawing.Size(222, 27)
        Me.cboFamiliaB.TabIndex = 31
        '
        'rdTodos
        '
        Me.rdTodos.AutoSize = True
        Me.rdTodos.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdTodos.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.rdTodos.Location = New System.Drawing.Point(711, 28)
        Me.rdTodos.Name = "rdTodos"
        Me.rdTodos.Size = New System.Drawing.Size(78, 23)
        Me.rdTodos.TabIndex = 2
        Me.rdTodos.TabStop = True
        Me.rdTodos.Text = "TODOS"
        Me.rdTodos.UseVisualStyleBackColor = True
        '
        'rdOperario
        '
        Me.rdOperario.AutoSize = True
        Me.rdOperario.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdOperario.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.rdOperario.Location = New System.Drawing.Point(425, 28)
        Me.rdOperario.Name = "rdOperario"
        Me.rdOperario.Size = New System.Drawing.Size(106, 23)
        Me.rdOperario.TabIndex = 1
        Me.rdOperario.TabStop = True
        Me.rdOperario.Text = "OPERARIO"
        Me.rdOperario.UseVisualStyleBackColor = True
        '
        'rdFamilia
        '
        Me.rdFamilia.AutoSize = True
        Me.rdFamilia.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rdFamilia.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.rdFamilia.Location = New System.Drawing.Point(121, 28)
        Me.rdFamilia.Name = "rdFamilia"
        Me.rdFamilia.Size = New System.Drawing.Size(90, 23)
        Me.rdFamilia.TabIndex = 0
        Me.rdFamilia.TabStop = True
        Me.rdFamilia.Text = "FAMILIA"
        Me.rdFamilia.UseVisualStyleBackColor = True
        '
        'frmPorcentajeBonos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(929, 490)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPorcentajeBonos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BONOS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvPorcentajes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnEliminar As System.Windows.Forms.Button
    Friend WithEvents dgvPorcentajes As System.Windows.Forms.DataGridView
    Friend WithEvents txtIDPorcentajeBono As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPorcentaje As System.Windows.Forms.TextBox
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents btnModificar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboOperario As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboOperarioB As System.Windows.Forms.ComboBox
    Friend WithEvents cboFamiliaB As System.Windows.Forms.ComboBox
    Friend WithEvents rdTodos As System.Windows.Forms.RadioButton
    Friend WithEvents rdOperario As System.Windows.Forms.RadioButton
    Friend WithEvents rdFamilia As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
