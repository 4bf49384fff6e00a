<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeleccionarCasillero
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeleccionarCasillero))
        Me.TabControlCasillero = New System.Windows.Forms.TabControl()
        Me.lblIDOperacionPrenda = New System.Windows.Forms.Label()
        Me.lblidProducto = New System.Windows.Forms.Label()
        Me.lblgrupo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TabControlCasillero
        '
        Me.TabControlCasillero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlCasillero.Location = New System.Drawing.Point(36, 46)
        Me.TabControlCasillero.Name = "TabControlCasillero"
        Me.TabControlCasillero.SelectedIndex = 0
        Me.TabControlCasillero.Size = New System.Drawing.Size(847, 415)
        Me.TabControlCasillero.TabIndex = 25
        '
        'lblIDOperacionPrenda
        '
        Me.lblIDOperacionPrenda.AutoSize = True
        Me.lblIDOperacionPrenda.Location = New System.Drawing.Point(360, 27)
        Me.lblIDOperacionPrenda.Name = "lblIDOperacionPrenda"
        Me.lblIDOperacionPrenda.Size = New System.Drawing.Size(13, 13)
        Me.lblIDOperacionPrenda.TabIndex = 26
        Me.lblIDOperacionPrenda.Text = "0"
        Me.lblIDOperacionPrenda.Visible = False
        '
        'lblidProducto
        '
        Me.lblidProducto.AutoSize = True
        Me.lblidProducto.Location = New System.Drawing.Point(416, 27)
        Me.lblidProducto.Name = "lblidProducto"
        Me.lblidProducto.Size = New System.Drawing.Size(13, 13)
        Me.lblidProducto.TabIndex = 27
        Me.lblidProducto.Text = "0"
        Me.lblidProducto.Visible = False
        '
        'lblgrupo
        '
        Me.lblgrupo.AutoSize = True
        Me.lblgrupo.Location = New System.Drawing.Point(490, 30)
        Me.lblgrupo.Name = "lblgrupo"
        Me.lblgrupo.Size = New System.Drawing.Size(13, 13)
        Me.lblgrupo.TabIndex = 28
        Me.lblgrupo.Text = "0"
        Me.lblgrupo.Visible = False
        '
        'frmSeleccionarCasillero
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 506)
        Me.Controls.Add(Me.lblgrupo)
        Me.Controls.Add(Me.lblidProducto)
        Me.Controls.Add(Me.lblIDOperacionPrenda)
        Me.Controls.Add(Me.TabControlCasillero)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeleccionarCasillero"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccionar Casillero"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControlCasillero As System.Windows.Forms.TabControl
    Friend WithEvents lblIDOperacionPrenda As System.Windows.Forms.Label
    Friend WithEvents lblidProducto As System.Windows.Forms.Label
    Friend WithEvents lblgrupo As System.Windows.Forms.Label
End Class
