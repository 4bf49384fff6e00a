<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaIngresos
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListaIngresos))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAsignarTrabajo = New System.Windows.Forms.Button()
        Me.btnExportar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnfiltro1 = New System.Windows.Forms.Button()
        Me.txttelefono = New System.Windows.Forms.TextBox()
        Me.txtidentifica = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNroDoc = New System.Windows.Forms.TextBox()
        Me.dgvIngresos = New System.Windows.Forms.DataGridView()
        Me.dgvDetalleIngresos = New System.Windows.Forms.DataGridView()
        Me.btnEliminaDetalle = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbotpofecha = New System.Windows.Forms.ComboBox()
        Me.btnfiltro2 = New System.Windows.Forms.Button()
        Me.cboEstado = New System.Windows.Forms.ComboBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dteFechaHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dteFechaDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtusuario = New System.Windows.Forms.TextBox()
        Me.btnEliminarIngreso = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTotalvendido = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CambiarEstadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescargarPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CambiarFechaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirArtículoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagarEnNuevaFechaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTicket = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvIngresos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDetalleIngresos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel1.Controls.Add(Me.btnAsignarTrabajo)
        Me.Panel1.Controls.Add(Me.btnExportar)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.dgvIngresos)
        Me.Panel1.Controls.Add(Me.dgvDetalleIngresos)
        Me.Panel1.Controls.Add(Me.btnEliminaDetalle)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnEliminarIngreso)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblTotalvendido)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1910, 1238)
        Me.Panel1.TabIndex = 11
        '
        'btnAsignarTrabajo
        '
        Me.btnAsignarTrabajo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAsignarTrabajo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnAsignarTrabajo.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnAsignarTrabajo.Image = My.Resources.Resources.user
        Me.btnAsignarTrabajo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAsignarTrabajo.Location = New System.Drawing.Point(1656, 19)
        Me.btnAsignarTrabajo.Margin = New System.Windows.Forms.Padding(6)
        Me.btnAsignarTrabajo.Name = "btnAsignarTrabajo"
        Me.btnAsignarTrabajo.Size = New System.Drawing.Size(242, 96)
        Me.btnAsignarTrabajo.TabIndex = 51
        Me.btnAsignarTrabajo.Text = "ASIGNAR TRAB."
        Me.btnAsignarTrabajo.UseVisualStyleBackColor = True
        '
        'btnExportar
        '
        Me.btnExportar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExportar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnExportar.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnExportar.Image = My.Resources.Resources.excel1
        Me.btnExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExportar.Location = New System.Drawing.Point(1656, 229)
        Me.btnExportar.Margin = New System.Windows.Forms.Padding(6)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(242, 62)
        Me.btnExportar.TabIndex = 50
        Me.btnExportar.Text = "Exportar"
        Me.btnExportar.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtTicket)
        Me.GroupBox2.Controls.Add(Me.btnfiltro1)
        Me.GroupBox2.Controls.Add(Me.txttelefono)
        Me.GroupBox2.Controls.Add(Me.txtidentifica)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtNroDoc)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(32, 6)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupBox2.Size = New System.Drawing.Size(596, 360)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro de 1"
        '
        'btnfiltro1
        '
        Me.btnfiltro1.BackgroundImage = My.Resources.Resources.buscar
        Me.btnfiltro1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfiltro1.Location = New System.Drawing.Point(462, 271)
        Me.btnfiltro1.Margin = New System.Windows.Forms.Padding(6)
        Me.btnfiltro1.Name = "btnfiltro1"
        Me.btnfiltro1.Size = New System.Drawing.Size(94, 73)
        Me.btnfiltro1.TabIndex = 34
        Me.btnfiltro1.UseVisualStyleBackColor = True
        '
        'txttelefono
        '
        Me.txttelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txttelefono.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttelefono.ForeColor = System.Drawing.Color.Black
        Me.txttelefono.Location = New System.Drawing.Point(314, 169)
        Me.txttelefono.Margin = New System.Windows.Forms.Padding(6)
        Me.txttelefono.MaxLength = 50
        Me.txttelefono.Name = "txttelefono"
        Me.txttelefono.Size = New System.Drawing.Size(238, 37)
        Me.txttelefono.TabIndex = 33
        Me.txttelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtidentifica
        '
        Me.txtidentifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtidentifica.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidentifica.ForeColor = System.Drawing.Color.Black
        Me.txtidentifica.Location = New System.Drawing.Point(314, 110)
        Me.txtidentifica.Margin = New System.Windows.Forms.Padding(6)
        Me.txtidentifica.MaxLength = 10
        Me.txtidentifica.Name = "txtidentifica"
        Me.txtidentifica.Size = New System.Drawing.Size(238, 37)
        Me.txtidentifica.TabIndex = 32
        Me.txtidentifica.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(20, 112)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 37)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Nombre"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label11.Location = New System.Drawing.Point(20, 176)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(253, 37)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Teléfono Cliente"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label7.Location = New System.Drawing.Point(20, 58)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 37)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Nro Doc"
        '
        'txtNroDoc
        '
        Me.txtNroDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtNroDoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNroDoc.ForeColor = System.Drawing.Color.Black
        Me.txtNroDoc.Location = New System.Drawing.Point(314, 48)
        Me.txtNroDoc.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNroDoc.MaxLength = 20
        Me.txtNroDoc.Name = "txtNroDoc"
        Me.txtNroDoc.Size = New System.Drawing.Size(238, 37)
        Me.txtNroDoc.TabIndex = 29
        Me.txtNroDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dgvIngresos
        '
        Me.dgvIngresos.AllowUserToDeleteRows = False
        Me.dgvIngresos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIngresos.Location = New System.Drawing.Point(32, 377)
        Me.dgvIngresos.Margin = New System.Windows.Forms.Padding(6)
        Me.dgvIngresos.MultiSelect = False
        Me.dgvIngresos.Name = "dgvIngresos"
        Me.dgvIngresos.ReadOnly = True
        Me.dgvIngresos.Size = New System.Drawing.Size(1866, 437)
        Me.dgvIngresos.TabIndex = 32
        '
        'dgvDetalleIngresos
        '
        Me.dgvDetalleIngresos.AllowUserToAddRows = False
        Me.dgvDetalleIngresos.AllowUserToDeleteRows = False
        Me.dgvDetalleIngresos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgvDetalleIngresos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalleIngresos.Location = New System.Drawing.Point(32, 898)
        Me.dgvDetalleIngresos.Margin = New System.Windows.Forms.Padding(6)
        Me.dgvDetalleIngresos.MultiSelect = False
        Me.dgvDetalleIngresos.Name = "dgvDetalleIngresos"
        Me.dgvDetalleIngresos.Size = New System.Drawing.Size(1866, 327)
        Me.dgvDetalleIngresos.TabIndex = 36
        '
        'btnEliminaDetalle
        '
        Me.btnEliminaDetalle.BackgroundImage = My.Resources.Resources.delete
        Me.btnEliminaDetalle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEliminaDetalle.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnEliminaDetalle.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnEliminaDetalle.Location = New System.Drawing.Point(1600, 825)
        Me.btnEliminaDetalle.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEliminaDetalle.Name = "btnEliminaDetalle"
        Me.btnEliminaDetalle.Size = New System.Drawing.Size(298, 62)
        Me.btnEliminaDetalle.TabIndex = 37
        Me.btnEliminaDetalle.Text = "Eliminar Item Detalle"
        Me.btnEliminaDetalle.UseVisualStyleBackColor = True
        Me.btnEliminaDetalle.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(24, 850)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(287, 37)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "DETALLE INGRESO"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbotpofecha)
        Me.GroupBox1.Controls.Add(Me.btnfiltro2)
        Me.GroupBox1.Controls.Add(Me.cboEstado)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dteFechaHasta)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.dteFechaDesde)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtusuario)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(640, 6)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupBox1.Size = New System.Drawing.Size(990, 360)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro  Varios"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label2.Location = New System.Drawing.Point(12, 179)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(265, 37)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Tipo Filtro Fecha"
        '
        'cbotpofecha
        '
        Me.cbotpofecha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbotpofecha.FormattingEnabled = True
        Me.cbotpofecha.Items.AddRange(New Object() {"Fecha compromiso Entrega", "Fecha de Ingreso", "Fecha de Pago"})
        Me.cbotpofecha.Location = New System.Drawing.Point(342, 173)
        Me.cbotpofecha.Margin = New System.Windows.Forms.Padding(6)
        Me.cbotpofecha.Name = "cbotpofecha"
        Me.cbotpofecha.Size = New System.Drawing.Size(632, 45)
        Me.cbotpofecha.TabIndex = 36
        '
        'btnfiltro2
        '
        Me.btnfiltro2.BackgroundImage = My.Resources.Resources.buscar
        Me.btnfiltro2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfiltro2.Location = New System.Drawing.Point(786, 69)
        Me.btnfiltro2.Margin = New System.Windows.Forms.Padding(6)
        Me.btnfiltro2.Name = "btnfiltro2"
        Me.btnfiltro2.Size = New System.Drawing.Size(92, 81)
        Me.btnfiltro2.TabIndex = 35
        Me.btnfiltro2.UseVisualStyleBackColor = True
        '
        'cboEstado
        '
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Items.AddRange(New Object() {"Todos", "Listo", "Entregado", "Recibido", "Vencidos"})
        Me.cboEstado.Location = New System.Drawing.Point(190, 38)
        Me.cboEstado.Margin = New System.Windows.Forms.Padding(6)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(286, 45)
        Me.cboEstado.TabIndex = 31
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblEstado.Location = New System.Drawing.Point(12, 52)
        Me.lblEstado.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(116, 37)
        Me.lblEstado.TabIndex = 30
        Me.lblEstado.Text = "Estado"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label3.Location = New System.Drawing.Point(516, 277)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 37)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "F. Hasta"
        '
        'dteFechaHasta
        '
        Me.dteFechaHasta.CustomFormat = "dd-MM-yyy HH:mm:ss"
        Me.dteFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteFechaHasta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dteFechaHasta.Location = New System.Drawing.Point(688, 271)
        Me.dteFechaHasta.Margin = New System.Windows.Forms.Padding(6)
        Me.dteFechaHasta.MinDate = New Date(2014, 5, 1, 0, 0, 0, 0)
        Me.dteFechaHasta.Name = "dteFechaHasta"
        Me.dteFechaHasta.Size = New System.Drawing.Size(286, 45)
        Me.dteFechaHasta.TabIndex = 27
        Me.dteFechaHasta.Value = New Date(2014, 7, 7, 0, 0, 0, 0)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label10.Location = New System.Drawing.Point(12, 277)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(137, 37)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "F. Desde"
        '
        'dteFechaDesde
        '
        Me.dteFechaDesde.CustomFormat = "dd-MM-yyy HH:mm:ss"
        Me.dteFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteFechaDesde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dteFechaDesde.Location = New System.Drawing.Point(190, 265)
        Me.dteFechaDesde.Margin = New System.Windows.Forms.Padding(6)
        Me.dteFechaDesde.MinDate = New Date(2014, 5, 1, 0, 0, 0, 0)
        Me.dteFechaDesde.Name = "dteFechaDesde"
        Me.dteFechaDesde.Size = New System.Drawing.Size(286, 45)
        Me.dteFechaDesde.TabIndex = 18
        Me.dteFechaDesde.Value = New Date(2014, 7, 7, 0, 0, 0, 0)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label6.Location = New System.Drawing.Point(12, 113)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 37)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Usuario"
        '
        'txtusuario
        '
        Me.txtusuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtusuario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtusuario.ForeColor = System.Drawing.Color.Black
        Me.txtusuario.Location = New System.Drawing.Point(190, 112)
        Me.txtusuario.Margin = New System.Windows.Forms.Padding(6)
        Me.txtusuario.Name = "txtusuario"
        Me.txtusuario.Size = New System.Drawing.Size(286, 37)
        Me.txtusuario.TabIndex = 1
        Me.txtusuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnEliminarIngreso
        '
        Me.btnEliminarIngreso.BackgroundImage = My.Resources.Resources.delete
        Me.btnEliminarIngreso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEliminarIngreso.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnEliminarIngreso.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnEliminarIngreso.Location = New System.Drawing.Point(1656, 304)
        Me.btnEliminarIngreso.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEliminarIngreso.Name = "btnEliminarIngreso"
        Me.btnEliminarIngreso.Size = New System.Drawing.Size(242, 62)
        Me.btnEliminarIngreso.TabIndex = 33
        Me.btnEliminarIngreso.Text = "Eliminar Ingreso"
        Me.btnEliminarIngreso.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(1702, 115)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 37)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Total"
        '
        'lblTotalvendido
        '
        Me.lblTotalvendido.AutoSize = True
        Me.lblTotalvendido.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalvendido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTotalvendido.Location = New System.Drawing.Point(1680, 165)
        Me.lblTotalvendido.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblTotalvendido.Name = "lblTotalvendido"
        Me.lblTotalvendido.Size = New System.Drawing.Size(36, 37)
        Me.lblTotalvendido.TabIndex = 39
        Me.lblTotalvendido.Text = "0"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PagarToolStripMenuItem, Me.CambiarEstadoToolStripMenuItem, Me.DescargarPDFToolStripMenuItem, Me.CambiarFechaToolStripMenuItem, Me.ImprimirArtículoToolStripMenuItem, Me.ImprimirToolStripMenuItem, Me.PagarEnNuevaFechaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(270, 256)
        '
        'PagarToolStripMenuItem
        '
        Me.PagarToolStripMenuItem.Name = "PagarToolStripMenuItem"
        Me.PagarToolStripMenuItem.Size = New System.Drawing.Size(269, 36)
        Me.PagarToolStripMenuItem.Text = "Pagar"
        '
        'CambiarEstadoToolStripMenuItem
        '
        Me.CambiarEstadoToolStripMenuItem.Name = "CambiarEstadoToolStripMenuItem"
        Me.CambiarEstadoToolStripMenuItem.Size = New System.Drawing.Size(269, 36)
        Me.CambiarEstadoToolStripMenuItem.Text = "Cambiar Estado"
        '
        'DescargarPDFToolStripMenuItem
        '
        Me.DescargarPDFToolStripMenuItem.Name = "DescargarPDFToolStripMenuItem"
        Me.DescargarPDFToolStripMenuItem.Size = New System.Drawing.Size(269, 36)
        Me.DescargarPDFToolStripMenuItem.Text = "Guardar PDF"
        '
        'CambiarFechaToolStripMenuItem
        '
        Me.CambiarFechaToolStripMenuItem.Name = "CambiarFechaToolStripMenuItem"
        Me.CambiarFechaToolStripMenuItem.Size = New System.Drawing.Size(269, 36)
        Me.CambiarFechaToolStripMenuItem.Text = "Cambiar Fecha"
        '
        'ImprimirArtículoToolStripMenuItem
        '
        Me.ImprimirArtículoToolStripMenuItem.Name = "ImprimirArtículoToolStripMenuItem"
        Me.ImprimirArtículoToolStripMenuItem.Size = New System.Drawing.Size(269, 36)
        Me.ImprimirArtículoToolStripMenuItem.Text = "Imprimir Artículo"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(269, 36)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir Orden"
        '
        'PagarEnNuevaFechaToolStripMenuItem
        '
        Me.PagarEnNuevaFechaToolStripMenuItem.Name = "PagarEnNuevaFechaToolStripMenuItem"
        Me.PagarEnNuevaFechaToolStripMenuItem.Size = New System.Drawing.Size(269, 36)
        Me.PagarEnNuevaFechaToolStripMenuItem.Text = "Pagar en nueva fecha"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label5.Location = New System.Drawing.Point(20, 236)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 37)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Ticket Ext."
        '
        'txtTicket
        '
        Me.txtTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtTicket.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket.ForeColor = System.Drawing.Color.Black
        Me.txtTicket.Location = New System.Drawing.Point(315, 226)
        Me.txtTicket.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTicket.MaxLength = 20
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.Size = New System.Drawing.Size(238, 37)
        Me.txtTicket.TabIndex = 36
        Me.txtTicket.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmListaIngresos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1926, 1248)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmListaIngresos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista Ingresos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgvIngresos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDetalleIngresos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNroDoc As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dgvIngresos As System.Windows.Forms.DataGridView
    Friend WithEvents dgvDetalleIngresos As System.Windows.Forms.DataGridView
    Friend WithEvents btnEliminaDetalle As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dteFechaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dteFechaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtusuario As System.Windows.Forms.TextBox
    Friend WithEvents btnEliminarIngreso As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblTotalvendido As System.Windows.Forms.Label
    Friend WithEvents txttelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtidentifica As System.Windows.Forms.TextBox
    Friend WithEvents cboEstado As System.Windows.Forms.ComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PagarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CambiarEstadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnfiltro1 As System.Windows.Forms.Button
    Friend WithEvents btnfiltro2 As System.Windows.Forms.Button
    Friend WithEvents btnExportar As System.Windows.Forms.Button
    Friend WithEvents ImprimirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescargarPDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CambiarFechaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbotpofecha As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImprimirArtículoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAsignarTrabajo As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTicket As System.Windows.Forms.TextBox
    Friend WithEvents PagarEnNuevaFechaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
