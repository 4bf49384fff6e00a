<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuevaAsignacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNuevaAsignacion))
        Me.cboOperario = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numCantidad = New System.Windows.Forms.NumericUpDown()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTexto = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblOrden = New System.Windows.Forms.Label()
        Me.lblProductoId = New System.Windows.Forms.Label()
        Me.lblIdCategoria = New System.Windows.Forms.Label()
        Me.lblnewValuexUni = New System.Windows.Forms.Label()
        Me.lblGrupo = New System.Windows.Forms.Label()
        CType(Me.numCantidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboOperario
        '
        Me.cboOperario.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cboOperario.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.cboOperario.FormattingEnabled = True
        Me.cboOperario.Location = New System.Drawing.Point(99, 103)
        Me.cboOperario.Name = "cboOperario"
        Me.cboOperario.Size = New System.Drawing.Size(328, 27)
        Me.cboOperario.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(215, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 19)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "OPERARIO"
        '
        'numCantidad
        '
        Me.numCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCantidad.Location = New System.Drawing.Point(202, 185)
        Me.numCantidad.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCantidad.Name = "numCantidad"
        Me.numCantidad.Size = New System.Drawing.Size(120, 24)
        Me.numCantidad.TabIndex = 38
        Me.numCantidad.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnGuardar
        '
        Me.btnGuardar.AutoEllipsis = True
        Me.btnGuardar.BackgroundImage = My.Resources.Resources.save
        Me.btnGuardar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGuardar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnGuardar.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnGuardar.Location = New System.Drawing.Point(149, 252)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(210, 43)
        Me.btnGuardar.TabIndex = 39
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label2.Location = New System.Drawing.Point(215, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 19)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "CANTIDAD"
        '
        'lblTexto
        '
        Me.lblTexto.AutoSize = True
        Me.lblTexto.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTexto.ForeColor = System.Drawing.Color.Black
        Me.lblTexto.Location = New System.Drawing.Point(36, 36)
        Me.lblTexto.Name = "lblTexto"
        Me.lblTexto.Size = New System.Drawing.Size(49, 19)
        Me.lblTexto.TabIndex = 41
        Me.lblTexto.Text = "Texto"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label4.Location = New System.Drawing.Point(36, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 19)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Orden Nro:"
        '
        'lblOrden
        '
        Me.lblOrden.AutoSize = True
        Me.lblOrden.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblOrden.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblOrden.Location = New System.Drawing.Point(160, 9)
        Me.lblOrden.Name = "lblOrden"
        Me.lblOrden.Size = New System.Drawing.Size(18, 19)
        Me.lblOrden.TabIndex = 43
        Me.lblOrden.Text = "0"
        '
        'lblProductoId
        '
        Me.lblProductoId.AutoSize = True
        Me.lblProductoId.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblProductoId.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblProductoId.Location = New System.Drawing.Point(301, 345)
        Me.lblProductoId.Name = "lblProductoId"
        Me.lblProductoId.Size = New System.Drawing.Size(18, 19)
        Me.lblProductoId.TabIndex = 44
        Me.lblProductoId.Text = "0"
        Me.lblProductoId.Visible = False
        '
        'lblIdCategoria
        '
        Me.lblIdCategoria.AutoSize = True
        Me.lblIdCategoria.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblIdCategoria.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblIdCategoria.Location = New System.Drawing.Point(233, 345)
        Me.lblIdCategoria.Name = "lblIdCategoria"
        Me.lblIdCategoria.Size = New System.Drawing.Size(18, 19)
        Me.lblIdCategoria.TabIndex = 45
        Me.lblIdCategoria.Text = "0"
        Me.lblIdCategoria.Visible = False
        '
        'lblnewValuexUni
        '
        Me.lblnewValuexUni.AutoSize = True
        Me.lblnewValuexUni.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblnewValuexUni.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblnewValuexUni.Location = New System.Drawing.Point(352, 345)
        Me.lblnewValuexUni.Name = "lblnewValuexUni"
        Me.lblnewValuexUni.Size = New System.Drawing.Size(18, 19)
        Me.lblnewValuexUni.TabIndex = 46
        Me.lblnewValuexUni.Text = "0"
        Me.lblnewValuexUni.Visible = False
        '
        'lblGrupo
        '
        Me.lblGrupo.AutoSize = True
        Me.lblGrupo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblGrupo.Location = New System.Drawing.Point(395, 345)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(18, 19)
        Me.lblGrupo.TabIndex = 47
        Me.lblGrupo.Text = "0"
        Me.lblGrupo.Visible = False
        '
        'frmNuevaAsignacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 373)
        Me.Controls.Add(Me.lblGrupo)
        Me.Controls.Add(Me.lblnewValuexUni)
        Me.Controls.Add(Me.lblIdCategoria)
        Me.Controls.Add(Me.lblProductoId)
        Me.Controls.Add(Me.lblOrden)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblTexto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.numCantidad)
        Me.Controls.Add(Me.cboOperario)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNuevaAsignacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nueva Asignación"
        CType(Me.numCantidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboOperario As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numCantidad As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTexto As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblOrden As System.Windows.Forms.Label
    Friend WithEvents lblProductoId As System.Windows.Forms.Label
    Friend WithEvents lblIdCategoria As System.Windows.Forms.Label
    Friend WithEvents lblnewValuexUni As System.Windows.Forms.Label
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
End Class
