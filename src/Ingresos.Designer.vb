Partial Class Ingresos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabIngreso = New System.Windows.Forms.TabPage()
        Me.TabPago = New System.Windows.Forms.TabPage()
        Me.PanelIngresoPrendas = New System.Windows.Forms.Panel()
        Me.TabControlFamilia = New System.Windows.Forms.TabControl()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlProd = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.btnBuscarpornombre = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.btnBuscarTelefono = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIdentificacion = New System.Windows.Forms.TextBox()
        Me.btnBuscarIdentificacion = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTicket = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dteFechaEntrega = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtComentario = New System.Windows.Forms.TextBox()
        Me.dgvOrdenes = New System.Windows.Forms.DataGridView()
        Me.cId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubtot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cComentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAddComentario = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cGrupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.btndel = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblmoneda = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.btnIngresos = New System.Windows.Forms.Button()
        Me.btnIngresar = New System.Windows.Forms.Button()
        Me.PanelPago = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblmoneda1 = New System.Windows.Forms.Label()
        Me.lblTotalPagar = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtdescuento = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbltotalsdcto = New System.Windows.Forms.Label()
        Me.lblid = New System.Windows.Forms.Label()
        Me.pnlTouchVuelto = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtPagaCon = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblmoneda2 = New System.Windows.Forms.Label()
        Me.lblVuelto = New System.Windows.Forms.Label()
        Me.lblcliente = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblmoneda3 = New System.Windows.Forms.Label()
        Me.txtTotalAbono = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblmoneda4 = New System.Windows.Forms.Label()
        Me.lblrestante = New System.Windows.Forms.Label()
        Me.lblsaldopendiente = New System.Windows.Forms.Label()
        Me.lblmonedasp = New System.Windows.Forms.Label()
        Me.lblsaldo = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblmediodepago = New System.Windows.Forms.Label()
        Me.btnEfectivo = New System.Windows.Forms.Button()
        Me.btnCredito = New System.Windows.Forms.Button()
        Me.btnDebito = New System.Windows.Forms.Button()
        Me.btnCheque = New System.Windows.Forms.Button()
        Me.btntransferencia = New System.Windows.Forms.Button()
        Me.chkImprimeEtiqueta = New System.Windows.Forms.CheckBox()
        Me.chkEnviaEmail = New System.Windows.Forms.CheckBox()
        Me.chkImpTerminos = New System.Windows.Forms.CheckBox()
        Me.btnAtras = New System.Windows.Forms.Button()
        Me.btnIngresarOrden = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn1 = New System.Windows.Forms.Panel()
        Me.lblnro1 = New System.Windows.Forms.Label()
        Me.btn2 = New System.Windows.Forms.Panel()
        Me.lblnro2 = New System.Windows.Forms.Label()
        Me.btn3 = New System.Windows.Forms.Panel()
        Me.lblnro3 = New System.Windows.Forms.Label()
        Me.btn4 = New System.Windows.Forms.Panel()
        Me.lblnro4 = New System.Windows.Forms.Label()
        Me.btn5 = New System.Windows.Forms.Panel()
        Me.lblnro5 = New System.Windows.Forms.Label()
        Me.btn6 = New System.Windows.Forms.Panel()
        Me.lblnro6 = New System.Windows.Forms.Label()
        Me.btn7 = New System.Windows.Forms.Panel()
        Me.lblnro7 = New System.Windows.Forms.Label()
        Me.btn8 = New System.Windows.Forms.Panel()
        Me.lblnro8 = New System.Windows.Forms.Label()
        Me.btn9 = New System.Windows.Forms.Panel()
        Me.lblnro9 = New System.Windows.Forms.Label()
        Me.btnborrar = New System.Windows.Forms.Panel()
        Me.lblnroborrar = New System.Windows.Forms.Label()
        Me.btn0 = New System.Windows.Forms.Panel()
        Me.lblnrocero = New System.Windows.Forms.Label()
        Me.btnBlanco = New System.Windows.Forms.Button()
        Me.btn20mil = New System.Windows.Forms.Button()
        Me.btn10mil = New System.Windows.Forms.Button()
        Me.btn5mil = New System.Windows.Forms.Button()
        Me.btn2mil = New System.Windows.Forms.Button()
        Me.btn1mil = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabIngreso.SuspendLayout()
        Me.TabPago.SuspendLayout()
        Me.PanelIngresoPrendas.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelPago.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlTouchVuelto.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.btn1.SuspendLayout()
        Me.btn2.SuspendLayout()
        Me.btn3.SuspendLayout()
        Me.btn4.SuspendLayout()
        Me.btn5.SuspendLayout()
        Me.btn6.SuspendLayout()
        Me.btn7.SuspendLayout()
        Me.btn8.SuspendLayout()
        Me.btn9.SuspendLayout()
        Me.btnborrar.SuspendLayout()
        Me.btn0.SuspendLayout()
        CType(Me.dgvOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabIngreso)
        Me.TabControl1.Controls.Add(Me.TabPago)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1350, 730)
        Me.TabControl1.TabIndex = 0
        '
        'TabIngreso
        '
        Me.TabIngreso.Controls.Add(Me.PanelIngresoPrendas)
        Me.TabIngreso.Location = New System.Drawing.Point(4, 28)
        Me.TabIngreso.Name = "TabIngreso"
        Me.TabIngreso.Size = New System.Drawing.Size(1342, 698)
        Me.TabIngreso.TabIndex = 0
        Me.TabIngreso.Text = "Ingreso"
        Me.TabIngreso.UseVisualStyleBackColor = True
        '
        'TabPago
        '
        Me.TabPago.Controls.Add(Me.PanelPago)
        Me.TabPago.Location = New System.Drawing.Point(4, 28)
        Me.TabPago.Name = "TabPago"
        Me.TabPago.Size = New System.Drawing.Size(1342, 698)
        Me.TabPago.TabIndex = 1
        Me.TabPago.Text = "Pago"
        Me.TabPago.UseVisualStyleBackColor = True
        '
        'PanelIngresoPrendas
        '
        Me.PanelIngresoPrendas.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelIngresoPrendas.Controls.Add(Me.TabControlFamilia)
        Me.PanelIngresoPrendas.Controls.Add(Me.Label7)
        Me.PanelIngresoPrendas.Controls.Add(Me.pnlProd)
        Me.PanelIngresoPrendas.Controls.Add(Me.GroupBox1)
        Me.PanelIngresoPrendas.Controls.Add(Me.Panel3)
        Me.PanelIngresoPrendas.Controls.Add(Me.dgvOrdenes)
        Me.PanelIngresoPrendas.Controls.Add(Me.btnNuevo)
        Me.PanelIngresoPrendas.Controls.Add(Me.btndel)
        Me.PanelIngresoPrendas.Controls.Add(Me.btnAdd)
        Me.PanelIngresoPrendas.Controls.Add(Me.Label5)
        Me.PanelIngresoPrendas.Controls.Add(Me.lblmoneda)
        Me.PanelIngresoPrendas.Controls.Add(Me.txtTotal)
        Me.PanelIngresoPrendas.Controls.Add(Me.btnIngresos)
        Me.PanelIngresoPrendas.Controls.Add(Me.btnIngresar)
        Me.PanelIngresoPrendas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelIngresoPrendas.Location = New System.Drawing.Point(0, 0)
        Me.PanelIngresoPrendas.Name = "PanelIngresoPrendas"
        Me.PanelIngresoPrendas.Size = New System.Drawing.Size(1342, 698)
        Me.PanelIngresoPrendas.TabIndex = 0
        '
        'TabControlFamilia
        '
        Me.TabControlFamilia.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TabControlFamilia.Location = New System.Drawing.Point(5, 5)
        Me.TabControlFamilia.Name = "TabControlFamilia"
        Me.TabControlFamilia.Size = New System.Drawing.Size(760, 265)
        Me.TabControlFamilia.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label7.Location = New System.Drawing.Point(8, 275)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Productos"
        '
        'pnlProd
        '
        Me.pnlProd.AutoScroll = True
        Me.pnlProd.BackColor = System.Drawing.Color.White
        Me.pnlProd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProd.Location = New System.Drawing.Point(5, 298)
        Me.pnlProd.Name = "pnlProd"
        Me.pnlProd.Size = New System.Drawing.Size(760, 385)
        Me.pnlProd.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.btnBuscarpornombre)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtTelefono)
        Me.GroupBox1.Controls.Add(Me.btnBuscarTelefono)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtIdentificacion)
        Me.GroupBox1.Controls.Add(Me.btnBuscarIdentificacion)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDireccion)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Green
        Me.GroupBox1.Location = New System.Drawing.Point(775, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 165)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cliente"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(10, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Cambria", 11.0!)
        Me.txtNombre.Location = New System.Drawing.Point(135, 25)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(325, 25)
        Me.txtNombre.TabIndex = 1
        '
        'btnBuscarpornombre
        '
        Me.btnBuscarpornombre.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnBuscarpornombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBuscarpornombre.Location = New System.Drawing.Point(470, 23)
        Me.btnBuscarpornombre.Name = "btnBuscarpornombre"
        Me.btnBuscarpornombre.Size = New System.Drawing.Size(80, 29)
        Me.btnBuscarpornombre.TabIndex = 2
        Me.btnBuscarpornombre.Text = "Buscar"
        Me.btnBuscarpornombre.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(10, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.Font = New System.Drawing.Font("Cambria", 11.0!)
        Me.txtTelefono.Location = New System.Drawing.Point(135, 60)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(325, 25)
        Me.txtTelefono.TabIndex = 4
        '
        'btnBuscarTelefono
        '
        Me.btnBuscarTelefono.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnBuscarTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBuscarTelefono.Location = New System.Drawing.Point(470, 58)
        Me.btnBuscarTelefono.Name = "btnBuscarTelefono"
        Me.btnBuscarTelefono.Size = New System.Drawing.Size(80, 29)
        Me.btnBuscarTelefono.TabIndex = 5
        Me.btnBuscarTelefono.Text = "Buscar"
        Me.btnBuscarTelefono.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(10, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Ident./E-mail"
        '
        'txtIdentificacion
        '
        Me.txtIdentificacion.Font = New System.Drawing.Font("Cambria", 11.0!)
        Me.txtIdentificacion.Location = New System.Drawing.Point(135, 95)
        Me.txtIdentificacion.Name = "txtIdentificacion"
        Me.txtIdentificacion.Size = New System.Drawing.Size(325, 25)
        Me.txtIdentificacion.TabIndex = 7
        '
        'btnBuscarIdentificacion
        '
        Me.btnBuscarIdentificacion.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnBuscarIdentificacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBuscarIdentificacion.Location = New System.Drawing.Point(470, 93)
        Me.btnBuscarIdentificacion.Name = "btnBuscarIdentificacion"
        Me.btnBuscarIdentificacion.Size = New System.Drawing.Size(80, 29)
        Me.btnBuscarIdentificacion.TabIndex = 8
        Me.btnBuscarIdentificacion.Text = "Buscar"
        Me.btnBuscarIdentificacion.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(10, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Dirección"
        '
        'txtDireccion
        '
        Me.txtDireccion.Font = New System.Drawing.Font("Cambria", 11.0!)
        Me.txtDireccion.Location = New System.Drawing.Point(135, 130)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(415, 25)
        Me.txtDireccion.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.txtTicket)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.dteFechaEntrega)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txtComentario)
        Me.Panel3.Location = New System.Drawing.Point(775, 175)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(560, 75)
        Me.Panel3.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(5, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Ticket"
        '
        'txtTicket
        '
        Me.txtTicket.Font = New System.Drawing.Font("Cambria", 11.0!)
        Me.txtTicket.Location = New System.Drawing.Point(70, 7)
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.Size = New System.Drawing.Size(120, 25)
        Me.txtTicket.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(205, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Entrega"
        '
        'dteFechaEntrega
        '
        Me.dteFechaEntrega.CustomFormat = "dd-MM-yyyy HH:mm"
        Me.dteFechaEntrega.Font = New System.Drawing.Font("Cambria", 11.0!)
        Me.dteFechaEntrega.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteFechaEntrega.Location = New System.Drawing.Point(285, 7)
        Me.dteFechaEntrega.Name = "dteFechaEntrega"
        Me.dteFechaEntrega.Size = New System.Drawing.Size(270, 25)
        Me.dteFechaEntrega.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Cambria", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(5, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Comentario"
        '
        'txtComentario
        '
        Me.txtComentario.Font = New System.Drawing.Font("Cambria", 11.0!)
        Me.txtComentario.Location = New System.Drawing.Point(105, 42)
        Me.txtComentario.Name = "txtComentario"
        Me.txtComentario.Size = New System.Drawing.Size(450, 25)
        Me.txtComentario.TabIndex = 5
        '
        'dgvOrdenes
        '
        Me.dgvOrdenes.AllowUserToAddRows = False
        Me.dgvOrdenes.AllowUserToDeleteRows = False
        Me.dgvOrdenes.BackgroundColor = System.Drawing.Color.White
        Me.dgvOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOrdenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cId, Me.cCant, Me.Unidad, Me.cDesc, Me.cSubtot, Me.cComentario, Me.cAddComentario, Me.cGrupo, Me.Categoria})
        Me.dgvOrdenes.Font = New System.Drawing.Font("Cambria", 10.0!)
        Me.dgvOrdenes.Location = New System.Drawing.Point(775, 255)
        Me.dgvOrdenes.MultiSelect = False
        Me.dgvOrdenes.Name = "dgvOrdenes"
        Me.dgvOrdenes.RowHeadersVisible = False
        Me.dgvOrdenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOrdenes.Size = New System.Drawing.Size(560, 320)
        Me.dgvOrdenes.TabIndex = 5
        '
        'cId
        '
        Me.cId.HeaderText = "ID"
        Me.cId.Name = "cId"
        Me.cId.ReadOnly = True
        Me.cId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cId.Visible = False
        '
        'cCant
        '
        Me.cCant.HeaderText = "Cant."
        Me.cCant.Name = "cCant"
        Me.cCant.ReadOnly = True
        Me.cCant.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCant.Width = 55
        '
        'Unidad
        '
        Me.Unidad.HeaderText = "Un."
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Unidad.Width = 45
        '
        'cDesc
        '
        Me.cDesc.HeaderText = "Descripción"
        Me.cDesc.Name = "cDesc"
        Me.cDesc.ReadOnly = True
        Me.cDesc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cDesc.Width = 170
        '
        'cSubtot
        '
        Me.cSubtot.HeaderText = "Subtotal"
        Me.cSubtot.Name = "cSubtot"
        Me.cSubtot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cSubtot.Width = 85
        '
        'cComentario
        '
        Me.cComentario.HeaderText = "Comentario"
        Me.cComentario.Name = "cComentario"
        Me.cComentario.ReadOnly = True
        Me.cComentario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cComentario.Width = 120
        '
        'cAddComentario
        '
        Me.cAddComentario.HeaderText = "Nota"
        Me.cAddComentario.Name = "cAddComentario"
        Me.cAddComentario.Text = "Nota"
        Me.cAddComentario.UseColumnTextForButtonValue = True
        Me.cAddComentario.Width = 55
        '
        'cGrupo
        '
        Me.cGrupo.HeaderText = "Grupo"
        Me.cGrupo.Name = "cGrupo"
        Me.cGrupo.ReadOnly = True
        Me.cGrupo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cGrupo.Visible = False
        '
        'Categoria
        '
        Me.Categoria.HeaderText = "Categoria"
        Me.Categoria.Name = "Categoria"
        Me.Categoria.ReadOnly = True
        Me.Categoria.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Categoria.Visible = False
        '
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnNuevo.Location = New System.Drawing.Point(775, 582)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(100, 45)
        Me.btnNuevo.TabIndex = 6
        Me.btnNuevo.Text = "Nuevo"
        Me.btnNuevo.UseVisualStyleBackColor = True
        '
        'btndel
        '
        Me.btndel.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btndel.Location = New System.Drawing.Point(880, 582)
        Me.btndel.Name = "btndel"
        Me.btndel.Size = New System.Drawing.Size(50, 45)
        Me.btndel.TabIndex = 7
        Me.btndel.Text = "-"
        Me.btndel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btnAdd.Location = New System.Drawing.Point(935, 582)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(50, 45)
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "+"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(1010, 593)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "TOTAL"
        '
        'lblmoneda
        '
        Me.lblmoneda.AutoSize = True
        Me.lblmoneda.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblmoneda.ForeColor = System.Drawing.Color.Navy
        Me.lblmoneda.Location = New System.Drawing.Point(1085, 593)
        Me.lblmoneda.Name = "lblmoneda"
        Me.lblmoneda.TabIndex = 10
        Me.lblmoneda.Text = "$"
        '
        'txtTotal
        '
        Me.txtTotal.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.Location = New System.Drawing.Point(1110, 590)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(225, 30)
        Me.txtTotal.TabIndex = 11
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnIngresos
        '
        Me.btnIngresos.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnIngresos.Location = New System.Drawing.Point(775, 633)
        Me.btnIngresos.Name = "btnIngresos"
        Me.btnIngresos.Size = New System.Drawing.Size(160, 50)
        Me.btnIngresos.TabIndex = 12
        Me.btnIngresos.Text = "Ver Ingresos"
        Me.btnIngresos.UseVisualStyleBackColor = True
        '
        'btnIngresar
        '
        Me.btnIngresar.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnIngresar.ForeColor = System.Drawing.Color.Green
        Me.btnIngresar.Location = New System.Drawing.Point(1135, 633)
        Me.btnIngresar.Name = "btnIngresar"
        Me.btnIngresar.Size = New System.Drawing.Size(200, 50)
        Me.btnIngresar.TabIndex = 13
        Me.btnIngresar.Text = "Ingresar"
        Me.btnIngresar.UseVisualStyleBackColor = True
        '
        'PanelPago
        '
        Me.PanelPago.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelPago.Controls.Add(Me.GroupBox3)
        Me.PanelPago.Controls.Add(Me.btnAtras)
        Me.PanelPago.Controls.Add(Me.btnIngresarOrden)
        Me.PanelPago.Controls.Add(Me.Panel2)
        Me.PanelPago.Controls.Add(Me.btnBlanco)
        Me.PanelPago.Controls.Add(Me.btn20mil)
        Me.PanelPago.Controls.Add(Me.btn10mil)
        Me.PanelPago.Controls.Add(Me.btn5mil)
        Me.PanelPago.Controls.Add(Me.btn2mil)
        Me.PanelPago.Controls.Add(Me.btn1mil)
        Me.PanelPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPago.Location = New System.Drawing.Point(0, 0)
        Me.PanelPago.Name = "PanelPago"
        Me.PanelPago.Size = New System.Drawing.Size(1342, 698)
        Me.PanelPago.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.lblmoneda1)
        Me.GroupBox3.Controls.Add(Me.lblTotalPagar)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtdescuento)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.lbltotalsdcto)
        Me.GroupBox3.Controls.Add(Me.lblid)
        Me.GroupBox3.Controls.Add(Me.pnlTouchVuelto)
        Me.GroupBox3.Controls.Add(Me.lblcliente)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.lblmoneda3)
        Me.GroupBox3.Controls.Add(Me.txtTotalAbono)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.lblmoneda4)
        Me.GroupBox3.Controls.Add(Me.lblrestante)
        Me.GroupBox3.Controls.Add(Me.lblsaldopendiente)
        Me.GroupBox3.Controls.Add(Me.lblmonedasp)
        Me.GroupBox3.Controls.Add(Me.lblsaldo)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.lblmediodepago)
        Me.GroupBox3.Controls.Add(Me.btnEfectivo)
        Me.GroupBox3.Controls.Add(Me.btnCredito)
        Me.GroupBox3.Controls.Add(Me.btnDebito)
        Me.GroupBox3.Controls.Add(Me.btnCheque)
        Me.GroupBox3.Controls.Add(Me.btntransferencia)
        Me.GroupBox3.Controls.Add(Me.chkImprimeEtiqueta)
        Me.GroupBox3.Controls.Add(Me.chkEnviaEmail)
        Me.GroupBox3.Controls.Add(Me.chkImpTerminos)
        Me.GroupBox3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(760, 430)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pago"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.Location = New System.Drawing.Point(20, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "EL TOTAL DE"
        '
        'lblmoneda1
        '
        Me.lblmoneda1.AutoSize = True
        Me.lblmoneda1.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblmoneda1.ForeColor = System.Drawing.Color.Navy
        Me.lblmoneda1.Location = New System.Drawing.Point(20, 70)
        Me.lblmoneda1.Name = "lblmoneda1"
        Me.lblmoneda1.TabIndex = 1
        Me.lblmoneda1.Text = "$"
        '
        'lblTotalPagar
        '
        Me.lblTotalPagar.AutoSize = True
        Me.lblTotalPagar.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblTotalPagar.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalPagar.Location = New System.Drawing.Point(50, 68)
        Me.lblTotalPagar.Name = "lblTotalPagar"
        Me.lblTotalPagar.TabIndex = 2
        Me.lblTotalPagar.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label25.Location = New System.Drawing.Point(330, 33)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "DESCUENTO"
        '
        'txtdescuento
        '
        Me.txtdescuento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtdescuento.Location = New System.Drawing.Point(480, 30)
        Me.txtdescuento.MaxLength = 9
        Me.txtdescuento.Name = "txtdescuento"
        Me.txtdescuento.Size = New System.Drawing.Size(150, 27)
        Me.txtdescuento.TabIndex = 4
        Me.txtdescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(640, 33)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "%"
        '
        'lbltotalsdcto
        '
        Me.lbltotalsdcto.AutoSize = True
        Me.lbltotalsdcto.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbltotalsdcto.ForeColor = System.Drawing.Color.Brown
        Me.lbltotalsdcto.Location = New System.Drawing.Point(700, 33)
        Me.lbltotalsdcto.Name = "lbltotalsdcto"
        Me.lbltotalsdcto.TabIndex = 6
        Me.lbltotalsdcto.Text = "0"
        Me.lbltotalsdcto.Visible = False
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblid.ForeColor = System.Drawing.Color.Brown
        Me.lblid.Location = New System.Drawing.Point(700, 60)
        Me.lblid.Name = "lblid"
        Me.lblid.TabIndex = 7
        Me.lblid.Text = "0"
        Me.lblid.Visible = False
        '
        'pnlTouchVuelto
        '
        Me.pnlTouchVuelto.Controls.Add(Me.Label27)
        Me.pnlTouchVuelto.Controls.Add(Me.txtPagaCon)
        Me.pnlTouchVuelto.Controls.Add(Me.Label28)
        Me.pnlTouchVuelto.Controls.Add(Me.lblmoneda2)
        Me.pnlTouchVuelto.Controls.Add(Me.lblVuelto)
        Me.pnlTouchVuelto.Location = New System.Drawing.Point(320, 65)
        Me.pnlTouchVuelto.Name = "pnlTouchVuelto"
        Me.pnlTouchVuelto.Size = New System.Drawing.Size(430, 85)
        Me.pnlTouchVuelto.TabIndex = 8
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(10, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "PAGA CON"
        '
        'txtPagaCon
        '
        Me.txtPagaCon.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPagaCon.ForeColor = System.Drawing.Color.Black
        Me.txtPagaCon.Location = New System.Drawing.Point(160, 7)
        Me.txtPagaCon.MaxLength = 9
        Me.txtPagaCon.Name = "txtPagaCon"
        Me.txtPagaCon.Size = New System.Drawing.Size(150, 27)
        Me.txtPagaCon.TabIndex = 1
        Me.txtPagaCon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.Brown
        Me.Label28.Location = New System.Drawing.Point(10, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "VUELTO"
        '
        'lblmoneda2
        '
        Me.lblmoneda2.AutoSize = True
        Me.lblmoneda2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblmoneda2.ForeColor = System.Drawing.Color.Brown
        Me.lblmoneda2.Location = New System.Drawing.Point(160, 48)
        Me.lblmoneda2.Name = "lblmoneda2"
        Me.lblmoneda2.TabIndex = 3
        Me.lblmoneda2.Text = "$"
        '
        'lblVuelto
        '
        Me.lblVuelto.AutoSize = True
        Me.lblVuelto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblVuelto.ForeColor = System.Drawing.Color.Brown
        Me.lblVuelto.Location = New System.Drawing.Point(185, 47)
        Me.lblVuelto.Name = "lblVuelto"
        Me.lblVuelto.TabIndex = 4
        Me.lblVuelto.Text = "0"
        '
        'lblcliente
        '
        Me.lblcliente.AutoSize = True
        Me.lblcliente.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblcliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblcliente.Location = New System.Drawing.Point(20, 115)
        Me.lblcliente.Name = "lblcliente"
        Me.lblcliente.TabIndex = 9
        Me.lblcliente.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.CheckBox1.Location = New System.Drawing.Point(20, 165)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "Solo abonar"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label23.Location = New System.Drawing.Point(170, 167)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "Total abono"
        '
        'lblmoneda3
        '
        Me.lblmoneda3.AutoSize = True
        Me.lblmoneda3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblmoneda3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblmoneda3.Location = New System.Drawing.Point(290, 167)
        Me.lblmoneda3.Name = "lblmoneda3"
        Me.lblmoneda3.TabIndex = 12
        Me.lblmoneda3.Text = "$"
        '
        'txtTotalAbono
        '
        Me.txtTotalAbono.Enabled = False
        Me.txtTotalAbono.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalAbono.Location = New System.Drawing.Point(315, 164)
        Me.txtTotalAbono.MaxLength = 9
        Me.txtTotalAbono.Name = "txtTotalAbono"
        Me.txtTotalAbono.Size = New System.Drawing.Size(120, 27)
        Me.txtTotalAbono.TabIndex = 13
        Me.txtTotalAbono.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label21.Location = New System.Drawing.Point(460, 167)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Restante"
        '
        'lblmoneda4
        '
        Me.lblmoneda4.AutoSize = True
        Me.lblmoneda4.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblmoneda4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblmoneda4.Location = New System.Drawing.Point(560, 167)
        Me.lblmoneda4.Name = "lblmoneda4"
        Me.lblmoneda4.TabIndex = 15
        Me.lblmoneda4.Text = "$"
        '
        'lblrestante
        '
        Me.lblrestante.AutoSize = True
        Me.lblrestante.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblrestante.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblrestante.Location = New System.Drawing.Point(585, 167)
        Me.lblrestante.Name = "lblrestante"
        Me.lblrestante.TabIndex = 16
        Me.lblrestante.Text = "0"
        '
        'lblsaldopendiente
        '
        Me.lblsaldopendiente.AutoSize = True
        Me.lblsaldopendiente.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblsaldopendiente.ForeColor = System.Drawing.Color.Navy
        Me.lblsaldopendiente.Location = New System.Drawing.Point(20, 205)
        Me.lblsaldopendiente.Name = "lblsaldopendiente"
        Me.lblsaldopendiente.TabIndex = 17
        Me.lblsaldopendiente.Text = "SALDO PENDIENTE"
        Me.lblsaldopendiente.Visible = False
        '
        'lblmonedasp
        '
        Me.lblmonedasp.AutoSize = True
        Me.lblmonedasp.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblmonedasp.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblmonedasp.Location = New System.Drawing.Point(200, 205)
        Me.lblmonedasp.Name = "lblmonedasp"
        Me.lblmonedasp.TabIndex = 18
        Me.lblmonedasp.Text = "$"
        Me.lblmonedasp.Visible = False
        '
        'lblsaldo
        '
        Me.lblsaldo.AutoSize = True
        Me.lblsaldo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblsaldo.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblsaldo.Location = New System.Drawing.Point(225, 205)
        Me.lblsaldo.Name = "lblsaldo"
        Me.lblsaldo.TabIndex = 19
        Me.lblsaldo.Text = "0"
        Me.lblsaldo.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Location = New System.Drawing.Point(20, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Medio de pago:"
        '
        'lblmediodepago
        '
        Me.lblmediodepago.AutoSize = True
        Me.lblmediodepago.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblmediodepago.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblmediodepago.Location = New System.Drawing.Point(180, 240)
        Me.lblmediodepago.Name = "lblmediodepago"
        Me.lblmediodepago.TabIndex = 21
        Me.lblmediodepago.Text = ""
        '
        'btnEfectivo
        '
        Me.btnEfectivo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnEfectivo.ForeColor = System.Drawing.Color.Blue
        Me.btnEfectivo.Location = New System.Drawing.Point(20, 275)
        Me.btnEfectivo.Name = "btnEfectivo"
        Me.btnEfectivo.Size = New System.Drawing.Size(135, 75)
        Me.btnEfectivo.TabIndex = 22
        Me.btnEfectivo.Text = "Efectivo"
        Me.btnEfectivo.UseVisualStyleBackColor = True
        '
        'btnCredito
        '
        Me.btnCredito.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnCredito.ForeColor = System.Drawing.Color.Olive
        Me.btnCredito.Location = New System.Drawing.Point(165, 275)
        Me.btnCredito.Name = "btnCredito"
        Me.btnCredito.Size = New System.Drawing.Size(135, 75)
        Me.btnCredito.TabIndex = 23
        Me.btnCredito.Text = "Tarjeta Crédito"
        Me.btnCredito.UseVisualStyleBackColor = True
        '
        'btnDebito
        '
        Me.btnDebito.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnDebito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDebito.Location = New System.Drawing.Point(310, 275)
        Me.btnDebito.Name = "btnDebito"
        Me.btnDebito.Size = New System.Drawing.Size(135, 75)
        Me.btnDebito.TabIndex = 24
        Me.btnDebito.Text = "Tarjeta Débito"
        Me.btnDebito.UseVisualStyleBackColor = True
        '
        'btnCheque
        '
        Me.btnCheque.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnCheque.ForeColor = System.Drawing.Color.Fuchsia
        Me.btnCheque.Location = New System.Drawing.Point(455, 275)
        Me.btnCheque.Name = "btnCheque"
        Me.btnCheque.Size = New System.Drawing.Size(135, 75)
        Me.btnCheque.TabIndex = 25
        Me.btnCheque.Text = "Cheque"
        Me.btnCheque.UseVisualStyleBackColor = True
        '
        'btntransferencia
        '
        Me.btntransferencia.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btntransferencia.ForeColor = System.Drawing.Color.Teal
        Me.btntransferencia.Location = New System.Drawing.Point(600, 275)
        Me.btntransferencia.Name = "btntransferencia"
        Me.btntransferencia.Size = New System.Drawing.Size(135, 75)
        Me.btntransferencia.TabIndex = 26
        Me.btntransferencia.Text = "Transferencia"
        Me.btntransferencia.UseVisualStyleBackColor = True
        '
        'chkImprimeEtiqueta
        '
        Me.chkImprimeEtiqueta.AutoSize = True
        Me.chkImprimeEtiqueta.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimeEtiqueta.Location = New System.Drawing.Point(20, 370)
        Me.chkImprimeEtiqueta.Name = "chkImprimeEtiqueta"
        Me.chkImprimeEtiqueta.TabIndex = 27
        Me.chkImprimeEtiqueta.Text = "Imprimir etiquetas"
        Me.chkImprimeEtiqueta.UseVisualStyleBackColor = True
        '
        'chkEnviaEmail
        '
        Me.chkEnviaEmail.AutoSize = True
        Me.chkEnviaEmail.ForeColor = System.Drawing.Color.Navy
        Me.chkEnviaEmail.Location = New System.Drawing.Point(230, 370)
        Me.chkEnviaEmail.Name = "chkEnviaEmail"
        Me.chkEnviaEmail.TabIndex = 28
        Me.chkEnviaEmail.Text = "Enviar e-mail al cliente"
        Me.chkEnviaEmail.UseVisualStyleBackColor = True
        '
        'chkImpTerminos
        '
        Me.chkImpTerminos.AutoSize = True
        Me.chkImpTerminos.ForeColor = System.Drawing.Color.Navy
        Me.chkImpTerminos.Location = New System.Drawing.Point(500, 370)
        Me.chkImpTerminos.Name = "chkImpTerminos"
        Me.chkImpTerminos.TabIndex = 29
        Me.chkImpTerminos.Text = "Imprimir términos"
        Me.chkImpTerminos.UseVisualStyleBackColor = True
        '
        'btnAtras
        '
        Me.btnAtras.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnAtras.Location = New System.Drawing.Point(10, 450)
        Me.btnAtras.Name = "btnAtras"
        Me.btnAtras.Size = New System.Drawing.Size(200, 60)
        Me.btnAtras.TabIndex = 1
        Me.btnAtras.Text = "Atrás"
        Me.btnAtras.UseVisualStyleBackColor = True
        '
        'btnIngresarOrden
        '
        Me.btnIngresarOrden.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnIngresarOrden.ForeColor = System.Drawing.Color.Green
        Me.btnIngresarOrden.Location = New System.Drawing.Point(570, 450)
        Me.btnIngresarOrden.Name = "btnIngresarOrden"
        Me.btnIngresarOrden.Size = New System.Drawing.Size(200, 60)
        Me.btnIngresarOrden.TabIndex = 2
        Me.btnIngresarOrden.Text = "Ingresar Orden"
        Me.btnIngresarOrden.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.btn1)
        Me.Panel2.Controls.Add(Me.btn2)
        Me.Panel2.Controls.Add(Me.btn3)
        Me.Panel2.Controls.Add(Me.btn4)
        Me.Panel2.Controls.Add(Me.btn5)
        Me.Panel2.Controls.Add(Me.btn6)
        Me.Panel2.Controls.Add(Me.btn7)
        Me.Panel2.Controls.Add(Me.btn8)
        Me.Panel2.Controls.Add(Me.btn9)
        Me.Panel2.Controls.Add(Me.btnborrar)
        Me.Panel2.Controls.Add(Me.btn0)
        Me.Panel2.Location = New System.Drawing.Point(785, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(235, 290)
        Me.Panel2.TabIndex = 3
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.SteelBlue
        Me.btn1.Controls.Add(Me.lblnro1)
        Me.btn1.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn1.Location = New System.Drawing.Point(5, 5)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(70, 65)
        Me.btn1.TabIndex = 0
        '
        'lblnro1
        '
        Me.lblnro1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro1.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro1.Location = New System.Drawing.Point(0, 0)
        Me.lblnro1.Name = "lblnro1"
        Me.lblnro1.Size = New System.Drawing.Size(70, 65)
        Me.lblnro1.TabIndex = 0
        Me.lblnro1.Text = "1"
        Me.lblnro1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.SteelBlue
        Me.btn2.Controls.Add(Me.lblnro2)
        Me.btn2.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn2.Location = New System.Drawing.Point(80, 5)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(70, 65)
        Me.btn2.TabIndex = 1
        '
        'lblnro2
        '
        Me.lblnro2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro2.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro2.Location = New System.Drawing.Point(0, 0)
        Me.lblnro2.Name = "lblnro2"
        Me.lblnro2.Size = New System.Drawing.Size(70, 65)
        Me.lblnro2.TabIndex = 0
        Me.lblnro2.Text = "2"
        Me.lblnro2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.SteelBlue
        Me.btn3.Controls.Add(Me.lblnro3)
        Me.btn3.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn3.Location = New System.Drawing.Point(155, 5)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(70, 65)
        Me.btn3.TabIndex = 2
        '
        'lblnro3
        '
        Me.lblnro3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro3.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro3.Location = New System.Drawing.Point(0, 0)
        Me.lblnro3.Name = "lblnro3"
        Me.lblnro3.Size = New System.Drawing.Size(70, 65)
        Me.lblnro3.TabIndex = 0
        Me.lblnro3.Text = "3"
        Me.lblnro3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.SteelBlue
        Me.btn4.Controls.Add(Me.lblnro4)
        Me.btn4.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn4.Location = New System.Drawing.Point(5, 75)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(70, 65)
        Me.btn4.TabIndex = 3
        '
        'lblnro4
        '
        Me.lblnro4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro4.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro4.Location = New System.Drawing.Point(0, 0)
        Me.lblnro4.Name = "lblnro4"
        Me.lblnro4.Size = New System.Drawing.Size(70, 65)
        Me.lblnro4.TabIndex = 0
        Me.lblnro4.Text = "4"
        Me.lblnro4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.SteelBlue
        Me.btn5.Controls.Add(Me.lblnro5)
        Me.btn5.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn5.Location = New System.Drawing.Point(80, 75)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(70, 65)
        Me.btn5.TabIndex = 4
        '
        'lblnro5
        '
        Me.lblnro5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro5.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro5.Location = New System.Drawing.Point(0, 0)
        Me.lblnro5.Name = "lblnro5"
        Me.lblnro5.Size = New System.Drawing.Size(70, 65)
        Me.lblnro5.TabIndex = 0
        Me.lblnro5.Text = "5"
        Me.lblnro5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.SteelBlue
        Me.btn6.Controls.Add(Me.lblnro6)
        Me.btn6.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn6.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn6.Location = New System.Drawing.Point(155, 75)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(70, 65)
        Me.btn6.TabIndex = 5
        '
        'lblnro6
        '
        Me.lblnro6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro6.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro6.Location = New System.Drawing.Point(0, 0)
        Me.lblnro6.Name = "lblnro6"
        Me.lblnro6.Size = New System.Drawing.Size(70, 65)
        Me.lblnro6.TabIndex = 0
        Me.lblnro6.Text = "6"
        Me.lblnro6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.SteelBlue
        Me.btn7.Controls.Add(Me.lblnro7)
        Me.btn7.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn7.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn7.Location = New System.Drawing.Point(5, 145)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(70, 65)
        Me.btn7.TabIndex = 6
        '
        'lblnro7
        '
        Me.lblnro7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro7.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro7.Location = New System.Drawing.Point(0, 0)
        Me.lblnro7.Name = "lblnro7"
        Me.lblnro7.Size = New System.Drawing.Size(70, 65)
        Me.lblnro7.TabIndex = 0
        Me.lblnro7.Text = "7"
        Me.lblnro7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.SteelBlue
        Me.btn8.Controls.Add(Me.lblnro8)
        Me.btn8.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn8.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn8.Location = New System.Drawing.Point(80, 145)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(70, 65)
        Me.btn8.TabIndex = 7
        '
        'lblnro8
        '
        Me.lblnro8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro8.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro8.Location = New System.Drawing.Point(0, 0)
        Me.lblnro8.Name = "lblnro8"
        Me.lblnro8.Size = New System.Drawing.Size(70, 65)
        Me.lblnro8.TabIndex = 0
        Me.lblnro8.Text = "8"
        Me.lblnro8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.SteelBlue
        Me.btn9.Controls.Add(Me.lblnro9)
        Me.btn9.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn9.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn9.Location = New System.Drawing.Point(155, 145)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(70, 65)
        Me.btn9.TabIndex = 8
        '
        'lblnro9
        '
        Me.lblnro9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnro9.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnro9.Location = New System.Drawing.Point(0, 0)
        Me.lblnro9.Name = "lblnro9"
        Me.lblnro9.Size = New System.Drawing.Size(70, 65)
        Me.lblnro9.TabIndex = 0
        Me.lblnro9.Text = "9"
        Me.lblnro9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnborrar
        '
        Me.btnborrar.BackColor = System.Drawing.Color.SteelBlue
        Me.btnborrar.Controls.Add(Me.lblnroborrar)
        Me.btnborrar.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnborrar.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnborrar.Location = New System.Drawing.Point(5, 215)
        Me.btnborrar.Name = "btnborrar"
        Me.btnborrar.Size = New System.Drawing.Size(145, 65)
        Me.btnborrar.TabIndex = 9
        '
        'lblnroborrar
        '
        Me.lblnroborrar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnroborrar.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnroborrar.Location = New System.Drawing.Point(0, 0)
        Me.lblnroborrar.Name = "lblnroborrar"
        Me.lblnroborrar.Size = New System.Drawing.Size(145, 65)
        Me.lblnroborrar.TabIndex = 0
        Me.lblnroborrar.Text = "Borrar"
        Me.lblnroborrar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.Color.SteelBlue
        Me.btn0.Controls.Add(Me.lblnrocero)
        Me.btn0.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btn0.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn0.Location = New System.Drawing.Point(155, 215)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(70, 65)
        Me.btn0.TabIndex = 10
        '
        'lblnrocero
        '
        Me.lblnrocero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblnrocero.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblnrocero.Location = New System.Drawing.Point(0, 0)
        Me.lblnrocero.Name = "lblnrocero"
        Me.lblnrocero.Size = New System.Drawing.Size(70, 65)
        Me.lblnrocero.TabIndex = 0
        Me.lblnrocero.Text = "0"
        Me.lblnrocero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBlanco
        '
        Me.btnBlanco.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnBlanco.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnBlanco.Location = New System.Drawing.Point(785, 310)
        Me.btnBlanco.Name = "btnBlanco"
        Me.btnBlanco.Size = New System.Drawing.Size(235, 60)
        Me.btnBlanco.TabIndex = 4
        Me.btnBlanco.Text = "Limpiar"
        Me.btnBlanco.UseVisualStyleBackColor = False
        '
        'btn20mil
        '
        Me.btn20mil.BackgroundImage = My.Resources.Resources._20p
        Me.btn20mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn20mil.Location = New System.Drawing.Point(1035, 10)
        Me.btn20mil.Name = "btn20mil"
        Me.btn20mil.Size = New System.Drawing.Size(140, 60)
        Me.btn20mil.TabIndex = 5
        Me.btn20mil.UseVisualStyleBackColor = True
        '
        'btn10mil
        '
        Me.btn10mil.BackgroundImage = My.Resources.Resources._10mp
        Me.btn10mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn10mil.Location = New System.Drawing.Point(1035, 80)
        Me.btn10mil.Name = "btn10mil"
        Me.btn10mil.Size = New System.Drawing.Size(140, 60)
        Me.btn10mil.TabIndex = 6
        Me.btn10mil.UseVisualStyleBackColor = True
        '
        'btn5mil
        '
        Me.btn5mil.BackgroundImage = My.Resources.Resources._5mp
        Me.btn5mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn5mil.Location = New System.Drawing.Point(1035, 150)
        Me.btn5mil.Name = "btn5mil"
        Me.btn5mil.Size = New System.Drawing.Size(140, 60)
        Me.btn5mil.TabIndex = 7
        Me.btn5mil.UseVisualStyleBackColor = True
        '
        'btn2mil
        '
        Me.btn2mil.BackgroundImage = My.Resources.Resources._2mp
        Me.btn2mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn2mil.Location = New System.Drawing.Point(1035, 220)
        Me.btn2mil.Name = "btn2mil"
        Me.btn2mil.Size = New System.Drawing.Size(140, 60)
        Me.btn2mil.TabIndex = 8
        Me.btn2mil.UseVisualStyleBackColor = True
        '
        'btn1mil
        '
        Me.btn1mil.BackgroundImage = My.Resources.Resources._1mp
        Me.btn1mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn1mil.Location = New System.Drawing.Point(1035, 290)
        Me.btn1mil.Name = "btn1mil"
        Me.btn1mil.Size = New System.Drawing.Size(140, 60)
        Me.btn1mil.TabIndex = 9
        Me.btn1mil.UseVisualStyleBackColor = True
        '
        'Ingresos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 730)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Ingresos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ingreso de órdenes"
        Me.TabControl1.ResumeLayout(False)
        Me.TabIngreso.ResumeLayout(False)
        Me.TabPago.ResumeLayout(False)
        Me.PanelIngresoPrendas.ResumeLayout(False)
        Me.PanelIngresoPrendas.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelPago.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlTouchVuelto.ResumeLayout(False)
        Me.pnlTouchVuelto.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.btn1.ResumeLayout(False)
        Me.btn2.ResumeLayout(False)
        Me.btn3.ResumeLayout(False)
        Me.btn4.ResumeLayout(False)
        Me.btn5.ResumeLayout(False)
        Me.btn6.ResumeLayout(False)
        Me.btn7.ResumeLayout(False)
        Me.btn8.ResumeLayout(False)
        Me.btn9.ResumeLayout(False)
        Me.btnborrar.ResumeLayout(False)
        Me.btn0.ResumeLayout(False)
        CType(Me.dgvOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabIngreso As System.Windows.Forms.TabPage
    Friend WithEvents TabPago As System.Windows.Forms.TabPage
    Friend WithEvents PanelPago As System.Windows.Forms.Panel
    Friend WithEvents btnIngresarOrden As System.Windows.Forms.Button
    Friend WithEvents btnAtras As System.Windows.Forms.Button
    Friend WithEvents lblmediodepago As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btnBlanco As System.Windows.Forms.Button
    Friend WithEvents btn1mil As System.Windows.Forms.Button
    Friend WithEvents btn2mil As System.Windows.Forms.Button
    Friend WithEvents btn5mil As System.Windows.Forms.Button
    Friend WithEvents btn10mil As System.Windows.Forms.Button
    Friend WithEvents btn20mil As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn0 As System.Windows.Forms.Panel
    Friend WithEvents lblnrocero As System.Windows.Forms.Label
    Friend WithEvents btnborrar As System.Windows.Forms.Panel
    Friend WithEvents lblnroborrar As System.Windows.Forms.Label
    Friend WithEvents btn9 As System.Windows.Forms.Panel
    Friend WithEvents lblnro9 As System.Windows.Forms.Label
    Friend WithEvents btn8 As System.Windows.Forms.Panel
    Friend WithEvents lblnro8 As System.Windows.Forms.Label
    Friend WithEvents btn6 As System.Windows.Forms.Panel
    Friend WithEvents lblnro6 As System.Windows.Forms.Label
    Friend WithEvents btn5 As System.Windows.Forms.Panel
    Friend WithEvents lblnro5 As System.Windows.Forms.Label
    Friend WithEvents btn3 As System.Windows.Forms.Panel
    Friend WithEvents lblnro3 As System.Windows.Forms.Label
    Friend WithEvents btn2 As System.Windows.Forms.Panel
    Friend WithEvents lblnro2 As System.Windows.Forms.Label
    Friend WithEvents btn7 As System.Windows.Forms.Panel
    Friend WithEvents lblnro7 As System.Windows.Forms.Label
    Friend WithEvents btn4 As System.Windows.Forms.Panel
    Friend WithEvents lblnro4 As System.Windows.Forms.Label
    Friend WithEvents btn1 As System.Windows.Forms.Panel
    Friend WithEvents lblnro1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btntransferencia As System.Windows.Forms.Button
    Friend WithEvents btnCheque As System.Windows.Forms.Button
    Friend WithEvents lblmonedasp As System.Windows.Forms.Label
    Friend WithEvents lblsaldopendiente As System.Windows.Forms.Label
    Friend WithEvents lblsaldo As System.Windows.Forms.Label
    Friend WithEvents lblrestante As System.Windows.Forms.Label
    Friend WithEvents lblmoneda4 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblmoneda3 As System.Windows.Forms.Label
    Friend WithEvents txtTotalAbono As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblcliente As System.Windows.Forms.Label
    Friend WithEvents lbltotalsdcto As System.Windows.Forms.Label
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtdescuento As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnDebito As System.Windows.Forms.Button
    Friend WithEvents btnCredito As System.Windows.Forms.Button
    Friend WithEvents lblmoneda2 As System.Windows.Forms.Label
    Friend WithEvents btnEfectivo As System.Windows.Forms.Button
    Friend WithEvents lblmoneda1 As System.Windows.Forms.Label
    Friend WithEvents lblVuelto As System.Windows.Forms.Label
    Friend WithEvents lblTotalPagar As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtPagaCon As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chkImprimeEtiqueta As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnviaEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkImpTerminos As System.Windows.Forms.CheckBox
    Friend WithEvents PanelIngresoPrendas As System.Windows.Forms.Panel
    Friend WithEvents pnlProd As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabControlFamilia As System.Windows.Forms.TabControl
End Class
