<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LimpiarDatos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LimpiarDatos))
        Me.btnBorraTodo = New System.Windows.Forms.Button()
        Me.btnBorraOperaciones = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnBorraTodo
        '
        Me.btnBorraTodo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBorraTodo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnBorraTodo.Location = New System.Drawing.Point(49, 24)
        Me.btnBorraTodo.Name = "btnBorraTodo"
        Me.btnBorraTodo.Size = New System.Drawing.Size(256, 70)
        Me.btnBorraTodo.TabIndex = 0
        Me.btnBorraTodo.Text = "Borrar Todos los datos"
        Me.btnBorraTodo.UseVisualStyleBackColor = False
        '
        'btnBorraOperaciones
        '
        Me.btnBorraOperaciones.BackColor = System.Drawing.Color.Khaki
        Me.btnBorraOperaciones.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnBorraOperaciones.Location = New System.Drawing.Point(49, 183)
        Me.btnBorraOperaciones.Name = "btnBorraOperaciones"
        Me.btnBorraOperaciones.Size = New System.Drawing.Size(256, 70)
        Me.btnBorraOperaciones.TabIndex = 1
        Me.btnBorraOperaciones.Text = "Borrar Solo Datos Operacionales"
        Me.btnBorraOperaciones.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(337, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(396, 57)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Borra todos los datos, dejándolo de la forma inicial de instalación"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(337, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(172, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Borra ingresos , cierres"
        '
        'LimpiarDatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(738, 287)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBorraOperaciones)
        Me.Controls.Add(Me.btnBorraTodo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LimpiarDatos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BORRAR DATOS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBorraTodo As System.Windows.Forms.Button
    Friend WithEvents btnBorraOperaciones As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
