<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDescuentoBono
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDescuentoBono))
        Me.btnGuardar = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtComentario = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtdescuento = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblidorden = New System.Windows.Forms.Label
        Me.lblfamilia = New System.Windows.Forms.Label
        Me.lblidfamilia = New System.Windows.Forms.Label
        Me.lblid = New System.Windows.Forms.Label
        Me.lblidproducto = New System.Windows.Forms.Label
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnGuardar
        '
        Me.btnGuardar.AutoEllipsis = True
        Me.btnGuardar.BackgroundImage = My.Resources.Resources.save
        Me.btnGuardar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGuardar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnGuardar.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnGuardar.Location = New System.Drawing.Point(249, 203)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(144, 43)
        Me.btnGuardar.TabIndex = 3
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label6.Location = New System.Drawing.Point(42, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 19)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "Comentario"
        '
        'txtComentario
        '
        Me.txtComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComentario.Location = New System.Drawing.Point(182, 116)
        Me.txtComentario.MaxLength = 255
        Me.txtComentario.Multiline = True
        Me.txtComentario.Name = "txtComentario"
        Me.txtComentario.Size = New System.Drawing.Size(268, 63)
        Me.txtComentario.TabIndex = 42
        Me.txtComentario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(42, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 19)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Ticket N°"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label2.Location = New System.Drawing.Point(42, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 19)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Familia"
        '
        'txtdescuento
        '
        Me.txtdescuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdescuento.Location = New System.Drawing.Point(182, 78)
        Me.txtdescuento.MaxLength = 11
        Me.txtdescuento.Name = "txtdescuento"
        Me.txtdescuento.Size = New System.Drawing.Size(268, 21)
        Me.txtdescuento.TabIndex = 46
        Me.txtdescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label3.Location = New System.Drawing.Point(42, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 19)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Descuento $"
        '
        'lblidorden
        '
        Me.lblidorden.AutoSize = True
        Me.lblidorden.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblidorden.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblidorden.Location = New System.Drawing.Point(178, 16)
        Me.lblidorden.Name = "lblidorden"
        Me.lblidorden.Size = New System.Drawing.Size(87, 19)
        Me.lblidorden.TabIndex = 48
        Me.lblidorden.Text = "lblidorden"
        '
        'lblfamilia
        '
        Me.lblfamilia.AutoSize = True
        Me.lblfamilia.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblfamilia.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblfamilia.Location = New System.Drawing.Point(178, 46)
        Me.lblfamilia.Name = "lblfamilia"
        Me.lblfamilia.Size = New System.Drawing.Size(80, 19)
        Me.lblfamilia.TabIndex = 49
        Me.lblfamilia.Text = "lblfamilia"
        '
        'lblidfamilia
        '
        Me.lblidfamilia.AutoSize = True
        Me.lblidfamilia.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblidfamilia.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblidfamilia.Location = New System.Drawing.Point(454, 46)
        Me.lblidfamilia.Name = "lblidfamilia"
        Me.lblidfamilia.Size = New System.Drawing.Size(18, 19)
        Me.lblidfamilia.TabIndex = 50
        Me.lblidfamilia.Text = "0"
        Me.lblidfamilia.Visible = False
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblid.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblid.Location = New System.Drawing.Point(42, 227)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(18, 19)
        Me.lblid.TabIndex = 51
        Me.lblid.Text = "0"
        Me.lblid.Visible = False
        '
        'lblidproducto
        '
        Me.lblidproducto.AutoSize = True
        Me.lblidproducto.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblidproducto.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblidproducto.Location = New System.Drawing.Point(133, 227)
        Me.lblidproducto.Name = "lblidproducto"
        Me.lblidproducto.Size = New System.Drawing.Size(18, 19)
        Me.lblidproducto.TabIndex = 52
        Me.lblidproducto.Text = "0"
        Me.lblidproducto.Visible = False
        '
        'lblGrupo
        '
        Me.lblGrupo.AutoSize = True
        Me.lblGrupo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblGrupo.Location = New System.Drawing.Point(192, 227)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(18, 19)
        Me.lblGrupo.TabIndex = 53
        Me.lblGrupo.Text = "0"
        Me.lblGrupo.Visible = False
        '
        'frmDescuentoBono
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 261)
        Me.Controls.Add(Me.lblGrupo)
        Me.Controls.Add(Me.lblidproducto)
        Me.Controls.Add(Me.lblid)
        Me.Controls.Add(Me.lblidfamilia)
        Me.Controls.Add(Me.lblfamilia)
        Me.Controls.Add(Me.lblidorden)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtdescuento)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtComentario)
        Me.Controls.Add(Me.btnGuardar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDescuentoBono"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Descuento de Bono"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtComentario As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtdescuento As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblidorden As System.Windows.Forms.Label
    Friend WithEvents lblfamilia As System.Windows.Forms.Label
    Friend WithEvents lblidfamilia As System.Windows.Forms.Label
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents lblidproducto As System.Windows.Forms.Label
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
End Class
