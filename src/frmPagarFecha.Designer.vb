<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPagarFecha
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
        Me.btnPagar = New System.Windows.Forms.Button()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'btnPagar
        '
        Me.btnPagar.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.btnPagar.Location = New System.Drawing.Point(65, 44)
        Me.btnPagar.Name = "btnPagar"
        Me.btnPagar.Size = New System.Drawing.Size(110, 42)
        Me.btnPagar.TabIndex = 0
        Me.btnPagar.Text = "PAGAR"
        Me.btnPagar.UseVisualStyleBackColor = True
        '
        'dtFecha
        '
        Me.dtFecha.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(65, 12)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(110, 26)
        Me.dtFecha.TabIndex = 1
        '
        'frmPagarFecha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(248, 99)
        Me.Controls.Add(Me.dtFecha)
        Me.Controls.Add(Me.btnPagar)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPagarFecha"
        Me.Text = "frmPagarFecha"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPagar As System.Windows.Forms.Button
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
End Class
