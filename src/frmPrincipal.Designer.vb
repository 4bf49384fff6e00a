<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuOperaciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProductosMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTrabajos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSistema = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAyuda = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIngresos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuListaIngresos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCasillero = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProductos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContabilizaTrabajo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOperariosBonos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPorcentajeBonos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfiguracion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImpresora1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImpresora2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRespaldo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLimpiarDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAcercade = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.picbLogo = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOperaciones, Me.mnuProductosMenu, Me.mnuTrabajos, Me.mnuSistema, Me.mnuAyuda})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(900, 27)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuOperaciones
        '
        Me.mnuOperaciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIngresos, Me.mnuListaIngresos, Me.mnuCaja, Me.mnuCasillero})
        Me.mnuOperaciones.Name = "mnuOperaciones"
        Me.mnuOperaciones.Text = "Operaciones"
        '
        'mnuIngresos
        '
        Me.mnuIngresos.Name = "mnuIngresos"
        Me.mnuIngresos.Text = "Ingreso de órdenes"
        '
        'mnuListaIngresos
        '
        Me.mnuListaIngresos.Name = "mnuListaIngresos"
        Me.mnuListaIngresos.Text = "Lista de órdenes"
        '
        'mnuCaja
        '
        Me.mnuCaja.Name = "mnuCaja"
        Me.mnuCaja.Text = "Caja"
        '
        'mnuCasillero
        '
        Me.mnuCasillero.Name = "mnuCasillero"
        Me.mnuCasillero.Text = "Casilleros"
        '
        'mnuProductosMenu
        '
        Me.mnuProductosMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProductos})
        Me.mnuProductosMenu.Name = "mnuProductosMenu"
        Me.mnuProductosMenu.Text = "Productos"
        '
        'mnuProductos
        '
        Me.mnuProductos.Name = "mnuProductos"
        Me.mnuProductos.Text = "Productos y familias"
        '
        'mnuTrabajos
        '
        Me.mnuTrabajos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContabilizaTrabajo, Me.mnuOperariosBonos, Me.mnuPorcentajeBonos})
        Me.mnuTrabajos.Name = "mnuTrabajos"
        Me.mnuTrabajos.Text = "Trabajos"
        '
        'mnuContabilizaTrabajo
        '
        Me.mnuContabilizaTrabajo.Name = "mnuContabilizaTrabajo"
        Me.mnuContabilizaTrabajo.Text = "Conteo de trabajos"
        '
        'mnuOperariosBonos
        '
        Me.mnuOperariosBonos.Name = "mnuOperariosBonos"
        Me.mnuOperariosBonos.Text = "Bonos de operarios"
        '
        'mnuPorcentajeBonos
        '
        Me.mnuPorcentajeBonos.Name = "mnuPorcentajeBonos"
        Me.mnuPorcentajeBonos.Text = "Porcentaje de bonos"
        '
        'mnuSistema
        '
        Me.mnuSistema.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConfiguracion, Me.mnuImpresora1, Me.mnuImpresora2, Me.mnuRespaldo, Me.mnuLimpiarDatos})
        Me.mnuSistema.Name = "mnuSistema"
        Me.mnuSistema.Text = "Sistema"
        '
        'mnuConfiguracion
        '
        Me.mnuConfiguracion.Name = "mnuConfiguracion"
        Me.mnuConfiguracion.Text = "Configuración"
        '
        'mnuImpresora1
        '
        Me.mnuImpresora1.Name = "mnuImpresora1"
        Me.mnuImpresora1.Text = "Impresora 1"
        '
        'mnuImpresora2
        '
        Me.mnuImpresora2.Name = "mnuImpresora2"
        Me.mnuImpresora2.Text = "Impresora 2"
        '
        'mnuRespaldo
        '
        Me.mnuRespaldo.Name = "mnuRespaldo"
        Me.mnuRespaldo.Text = "Respaldo"
        '
        'mnuLimpiarDatos
        '
        Me.mnuLimpiarDatos.Name = "mnuLimpiarDatos"
        Me.mnuLimpiarDatos.Text = "Borrar datos"
        '
        'mnuAyuda
        '
        Me.mnuAyuda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAcercade})
        Me.mnuAyuda.Name = "mnuAyuda"
        Me.mnuAyuda.Text = "Ayuda"
        '
        'mnuAcercade
        '
        Me.mnuAcercade.Name = "mnuAcercade"
        Me.mnuAcercade.Text = "Acerca de"
        '
        'lblNombre
        '
        Me.lblNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblNombre.Location = New System.Drawing.Point(12, 520)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(0, 22)
        Me.lblNombre.TabIndex = 1
        '
        'picbLogo
        '
        Me.picbLogo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picbLogo.Location = New System.Drawing.Point(250, 100)
        Me.picbLogo.Name = "picbLogo"
        Me.picbLogo.Size = New System.Drawing.Size(400, 350)
        Me.picbLogo.TabIndex = 2
        Me.picbLogo.TabStop = False
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.picbLogo)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lavandería"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuOperaciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProductosMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrabajos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSistema As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAyuda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIngresos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuListaIngresos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCaja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCasillero As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProductos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContabilizaTrabajo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOperariosBonos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPorcentajeBonos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfiguracion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImpresora1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImpresora2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRespaldo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLimpiarDatos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAcercade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents picbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
