<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCobrar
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCobrar))
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.chknoimprime = New System.Windows.Forms.CheckBox()
    Me.btntransferencia = New System.Windows.Forms.Button()
    Me.btnCheque = New System.Windows.Forms.Button()
    Me.lblmonedasp = New System.Windows.Forms.Label()
    Me.lblsaldopendiente = New System.Windows.Forms.Label()
    Me.lblsaldo = New System.Windows.Forms.Label()
    Me.lblrestante = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.lblmoneda = New System.Windows.Forms.Label()
    Me.txtTotalAbono = New System.Windows.Forms.TextBox()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.CheckBox1 = New System.Windows.Forms.CheckBox()
    Me.lblcliente = New System.Windows.Forms.Label()
    Me.lbltotalsdcto = New System.Windows.Forms.Label()
    Me.lblid = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.txtdescuento = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.btnDebito = New System.Windows.Forms.Button()
    Me.btnCredito = New System.Windows.Forms.Button()
    Me.lblmoneda2 = New System.Windows.Forms.Label()
    Me.btnEfectivo = New System.Windows.Forms.Button()
    Me.lblmoneda1 = New System.Windows.Forms.Label()
    Me.lblVuelto = New System.Windows.Forms.Label()
    Me.lblTotalPagar = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.txtPagaCon = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.btn0 = New System.Windows.Forms.Panel()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.btnborrar = New System.Windows.Forms.Panel()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.btn9 = New System.Windows.Forms.Panel()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.btn8 = New System.Windows.Forms.Panel()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.btn6 = New System.Windows.Forms.Panel()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.btn5 = New System.Windows.Forms.Panel()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.btn3 = New System.Windows.Forms.Panel()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.btn2 = New System.Windows.Forms.Panel()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.btn7 = New System.Windows.Forms.Panel()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.btn4 = New System.Windows.Forms.Panel()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.btn1 = New System.Windows.Forms.Panel()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.btn10mil = New System.Windows.Forms.Button()
    Me.btn5mil = New System.Windows.Forms.Button()
    Me.btn2mil = New System.Windows.Forms.Button()
    Me.btn1mil = New System.Windows.Forms.Button()
    Me.btnBlanco = New System.Windows.Forms.Button()
    Me.btn20mil = New System.Windows.Forms.Button()
    Me.GroupBox3.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.btn0.SuspendLayout()
    Me.btnborrar.SuspendLayout()
    Me.btn9.SuspendLayout()
    Me.btn8.SuspendLayout()
    Me.btn6.SuspendLayout()
    Me.btn5.SuspendLayout()
    Me.btn3.SuspendLayout()
    Me.btn2.SuspendLayout()
    Me.btn7.SuspendLayout()
    Me.btn4.SuspendLayout()
    Me.btn1.SuspendLayout()
    Me.SuspendLayout()
    '
    'GroupBox3
    '
    Me.GroupBox3.BackColor = System.Drawing.Color.White
    Me.GroupBox3.Controls.Add(Me.chknoimprime)
    Me.GroupBox3.Controls.Add(Me.btntransferencia)
    Me.GroupBox3.Controls.Add(Me.btnCheque)
    Me.GroupBox3.Controls.Add(Me.lblmonedasp)
    Me.GroupBox3.Controls.Add(Me.lblsaldopendiente)
    Me.GroupBox3.Controls.Add(Me.lblsaldo)
    Me.GroupBox3.Controls.Add(Me.lblrestante)
    Me.GroupBox3.Controls.Add(Me.Label17)
    Me.GroupBox3.Controls.Add(Me.Label18)
    Me.GroupBox3.Controls.Add(Me.lblmoneda)
    Me.GroupBox3.Controls.Add(Me.txtTotalAbono)
    Me.GroupBox3.Controls.Add(Me.Label19)
    Me.GroupBox3.Controls.Add(Me.CheckBox1)
    Me.GroupBox3.Controls.Add(Me.lblcliente)
    Me.GroupBox3.Controls.Add(Me.lbltotalsdcto)
    Me.GroupBox3.Controls.Add(Me.lblid)
    Me.GroupBox3.Controls.Add(Me.Label9)
    Me.GroupBox3.Controls.Add(Me.txtdescuento)
    Me.GroupBox3.Controls.Add(Me.Label3)
    Me.GroupBox3.Controls.Add(Me.btnDebito)
    Me.GroupBox3.Controls.Add(Me.btnCredito)
    Me.GroupBox3.Controls.Add(Me.lblmoneda2)
    Me.GroupBox3.Controls.Add(Me.btnEfectivo)
    Me.GroupBox3.Controls.Add(Me.lblmoneda1)
    Me.GroupBox3.Controls.Add(Me.lblVuelto)
    Me.GroupBox3.Controls.Add(Me.lblTotalPagar)
    Me.GroupBox3.Controls.Add(Me.Label10)
    Me.GroupBox3.Controls.Add(Me.Label12)
    Me.GroupBox3.Controls.Add(Me.txtPagaCon)
    Me.GroupBox3.Controls.Add(Me.Label1)
    Me.GroupBox3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.GroupBox3.ForeColor = System.Drawing.Color.Green
    Me.GroupBox3.Location = New System.Drawing.Point(2, 17)
    Me.GroupBox3.Margin = New System.Windows.Forms.Padding(6)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Padding = New System.Windows.Forms.Padding(6)
    Me.GroupBox3.Size = New System.Drawing.Size(1208, 612)
    Me.GroupBox3.TabIndex = 36
    Me.GroupBox3.TabStop = False
    '
    'chknoimprime
    '
    Me.chknoimprime.AutoSize = True
    Me.chknoimprime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.chknoimprime.Location = New System.Drawing.Point(22, 556)
    Me.chknoimprime.Margin = New System.Windows.Forms.Padding(6)
    Me.chknoimprime.Name = "chknoimprime"
    Me.chknoimprime.Size = New System.Drawing.Size(232, 41)
    Me.chknoimprime.TabIndex = 63
    Me.chknoimprime.Text = "No Imprimir"
    Me.chknoimprime.UseVisualStyleBackColor = True
    '
    'btntransferencia
    '
    Me.btntransferencia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.btntransferencia.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.btntransferencia.ForeColor = System.Drawing.Color.Teal
    Me.btntransferencia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btntransferencia.Location = New System.Drawing.Point(602, 487)
    Me.btntransferencia.Margin = New System.Windows.Forms.Padding(6)
    Me.btntransferencia.Name = "btntransferencia"
    Me.btntransferencia.Size = New System.Drawing.Size(268, 119)
    Me.btntransferencia.TabIndex = 62
    Me.btntransferencia.Text = "Transferencia"
    Me.btntransferencia.UseVisualStyleBackColor = True
    '
    'btnCheque
    '
    Me.btnCheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.btnCheque.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.btnCheque.ForeColor = System.Drawing.Color.Fuchsia
    Me.btnCheque.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnCheque.Location = New System.Drawing.Point(280, 487)
    Me.btnCheque.Margin = New System.Windows.Forms.Padding(6)
    Me.btnCheque.Name = "btnCheque"
    Me.btnCheque.Size = New System.Drawing.Size(268, 119)
    Me.btnCheque.TabIndex = 61
    Me.btnCheque.Text = "Cheque"
    Me.btnCheque.UseVisualStyleBackColor = True
    '
    'lblmonedasp
    '
    Me.lblmonedasp.AutoSize = True
    Me.lblmonedasp.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblmonedasp.ForeColor = System.Drawing.SystemColors.MenuHighlight
    Me.lblmonedasp.Location = New System.Drawing.Point(722, 204)
    Me.lblmonedasp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblmonedasp.Name = "lblmonedasp"
    Me.lblmonedasp.Size = New System.Drawing.Size(34, 37)
    Me.lblmonedasp.TabIndex = 58
    Me.lblmonedasp.Text = "$"
    Me.lblmonedasp.Visible = False
    '
    'lblsaldopendiente
    '
    Me.lblsaldopendiente.AutoSize = True
    Me.lblsaldopendiente.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblsaldopendiente.ForeColor = System.Drawing.Color.Navy
    Me.lblsaldopendiente.Location = New System.Drawing.Point(418, 206)
    Me.lblsaldopendiente.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblsaldopendiente.Name = "lblsaldopendiente"
    Me.lblsaldopendiente.Size = New System.Drawing.Size(296, 37)
    Me.lblsaldopendiente.TabIndex = 57
    Me.lblsaldopendiente.Text = "SALDO PENDIENTE"
    Me.lblsaldopendiente.Visible = False
    '
    'lblsaldo
    '
    Me.lblsaldo.AutoSize = True
    Me.lblsaldo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblsaldo.ForeColor = System.Drawing.SystemColors.MenuHighlight
    Me.lblsaldo.Location = New System.Drawing.Point(790, 206)
    Me.lblsaldo.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblsaldo.Name = "lblsaldo"
    Me.lblsaldo.Size = New System.Drawing.Size(36, 37)
    Me.lblsaldo.TabIndex = 56
    Me.lblsaldo.Text = "0"
    Me.lblsaldo.Visible = False
    '
    'lblrestante
    '
    Me.lblrestante.AutoSize = True
    Me.lblrestante.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblrestante.ForeColor = System.Drawing.SystemColors.MenuHighlight
    Me.lblrestante.Location = New System.Drawing.Point(1062, 281)
    Me.lblrestante.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblrestante.Name = "lblrestante"
    Me.lblrestante.Size = New System.Drawing.Size(36, 37)
    Me.lblrestante.TabIndex = 55
    Me.lblrestante.Text = "0"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label17.ForeColor = System.Drawing.SystemColors.MenuHighlight
    Me.Label17.Location = New System.Drawing.Point(1014, 281)
    Me.Label17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(34, 37)
    Me.Label17.TabIndex = 54
    Me.Label17.Text = "$"
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label18.ForeColor = System.Drawing.SystemColors.MenuHighlight
    Me.Label18.Location = New System.Drawing.Point(790, 281)
    Me.Label18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(146, 37)
    Me.Label18.TabIndex = 53
    Me.Label18.Text = "Restante"
    '
    'lblmoneda
    '
    Me.lblmoneda.AutoSize = True
    Me.lblmoneda.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblmoneda.ForeColor = System.Drawing.SystemColors.MenuHighlight
    Me.lblmoneda.Location = New System.Drawing.Point(506, 281)
    Me.lblmoneda.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblmoneda.Name = "lblmoneda"
    Me.lblmoneda.Size = New System.Drawing.Size(34, 37)
    Me.lblmoneda.TabIndex = 52
    Me.lblmoneda.Text = "$"
    '
    'txtTotalAbono
    '
    Me.txtTotalAbono.Enabled = False
    Me.txtTotalAbono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTotalAbono.Location = New System.Drawing.Point(562, 281)
    Me.txtTotalAbono.Margin = New System.Windows.Forms.Padding(6)
    Me.txtTotalAbono.MaxLength = 7
    Me.txtTotalAbono.Name = "txtTotalAbono"
    Me.txtTotalAbono.Size = New System.Drawing.Size(196, 35)
    Me.txtTotalAbono.TabIndex = 51
    Me.txtTotalAbono.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label19.ForeColor = System.Drawing.SystemColors.MenuHighlight
    Me.Label19.Location = New System.Drawing.Point(288, 281)
    Me.Label19.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(189, 37)
    Me.Label19.TabIndex = 50
    Me.Label19.Text = "Total abono"
    '
    'CheckBox1
    '
    Me.CheckBox1.AutoSize = True
    Me.CheckBox1.Location = New System.Drawing.Point(44, 281)
    Me.CheckBox1.Margin = New System.Windows.Forms.Padding(6)
    Me.CheckBox1.Name = "CheckBox1"
    Me.CheckBox1.Size = New System.Drawing.Size(223, 41)
    Me.CheckBox1.TabIndex = 49
    Me.CheckBox1.Text = "Solo abonar"
    Me.CheckBox1.UseVisualStyleBackColor = True
    '
    'lblcliente
    '
    Me.lblcliente.AutoSize = True
    Me.lblcliente.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblcliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.lblcliente.Location = New System.Drawing.Point(38, 204)
    Me.lblcliente.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblcliente.Name = "lblcliente"
    Me.lblcliente.Size = New System.Drawing.Size(142, 37)
    Me.lblcliente.TabIndex = 48
    Me.lblcliente.Text = "CLIENTE"
    '
    'lbltotalsdcto
    '
    Me.lbltotalsdcto.AutoSize = True
    Me.lbltotalsdcto.Font = New System.Drawing.Font("Arial Black", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbltotalsdcto.ForeColor = System.Drawing.Color.Brown
    Me.lbltotalsdcto.Location = New System.Drawing.Point(1126, 38)
    Me.lbltotalsdcto.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lbltotalsdcto.Name = "lbltotalsdcto"
    Me.lbltotalsdcto.Size = New System.Drawing.Size(31, 33)
    Me.lbltotalsdcto.TabIndex = 46
    Me.lbltotalsdcto.Text = "0"
    Me.lbltotalsdcto.Visible = False
    '
    'lblid
    '
    Me.lblid.AutoSize = True
    Me.lblid.Font = New System.Drawing.Font("Arial Black", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblid.ForeColor = System.Drawing.Color.Brown
    Me.lblid.Location = New System.Drawing.Point(1126, 92)
    Me.lblid.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblid.Name = "lblid"
    Me.lblid.Size = New System.Drawing.Size(31, 33)
    Me.lblid.TabIndex = 45
    Me.lblid.Text = "0"
    Me.lblid.Visible = False
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label9.ForeColor = System.Drawing.Color.Navy
    Me.Label9.Location = New System.Drawing.Point(722, 35)
    Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(48, 37)
    Me.Label9.TabIndex = 44
    Me.Label9.Text = "%"
    '
    'txtdescuento
    '
    Me.txtdescuento.Enabled = False
    Me.txtdescuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtdescuento.Location = New System.Drawing.Point(772, 35)
    Me.txtdescuento.Margin = New System.Windows.Forms.Padding(6)
    Me.txtdescuento.MaxLength = 9
    Me.txtdescuento.Name = "txtdescuento"
    Me.txtdescuento.Size = New System.Drawing.Size(302, 35)
    Me.txtdescuento.TabIndex = 43
    Me.txtdescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
    Me.Label3.Location = New System.Drawing.Point(498, 35)
    Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(195, 37)
    Me.Label3.TabIndex = 42
    Me.Label3.Text = "DESCUENTO"
    '
    'btnDebito
    '
    Me.btnDebito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.btnDebito.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.btnDebito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.btnDebito.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnDebito.Location = New System.Drawing.Point(752, 356)
    Me.btnDebito.Margin = New System.Windows.Forms.Padding(6)
    Me.btnDebito.Name = "btnDebito"
    Me.btnDebito.Size = New System.Drawing.Size(254, 119)
    Me.btnDebito.TabIndex = 38
    Me.btnDebito.Text = "Tarjeta Débito"
    Me.btnDebito.UseVisualStyleBackColor = True
    '
    'btnCredito
    '
    Me.btnCredito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.btnCredito.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.btnCredito.ForeColor = System.Drawing.Color.Olive
    Me.btnCredito.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnCredito.Location = New System.Drawing.Point(426, 356)
    Me.btnCredito.Margin = New System.Windows.Forms.Padding(6)
    Me.btnCredito.Name = "btnCredito"
    Me.btnCredito.Size = New System.Drawing.Size(268, 119)
    Me.btnCredito.TabIndex = 37
    Me.btnCredito.Text = "Tarjeta Crédito"
    Me.btnCredito.UseVisualStyleBackColor = True
    '
    'lblmoneda2
    '
    Me.lblmoneda2.AutoSize = True
    Me.lblmoneda2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblmoneda2.ForeColor = System.Drawing.Color.Brown
    Me.lblmoneda2.Location = New System.Drawing.Point(712, 156)
    Me.lblmoneda2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblmoneda2.Name = "lblmoneda2"
    Me.lblmoneda2.Size = New System.Drawing.Size(34, 37)
    Me.lblmoneda2.TabIndex = 28
    Me.lblmoneda2.Text = "$"
    '
    'btnEfectivo
    '
    Me.btnEfectivo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.btnEfectivo.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.btnEfectivo.ForeColor = System.Drawing.Color.Blue
    Me.btnEfectivo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnEfectivo.Location = New System.Drawing.Point(90, 356)
    Me.btnEfectivo.Margin = New System.Windows.Forms.Padding(6)
    Me.btnEfectivo.Name = "btnEfectivo"
    Me.btnEfectivo.Size = New System.Drawing.Size(272, 119)
    Me.btnEfectivo.TabIndex = 36
    Me.btnEfectivo.Text = "Efectivo"
    Me.btnEfectivo.UseVisualStyleBackColor = True
    '
    'lblmoneda1
    '
    Me.lblmoneda1.AutoSize = True
    Me.lblmoneda1.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.lblmoneda1.ForeColor = System.Drawing.Color.Navy
    Me.lblmoneda1.Location = New System.Drawing.Point(82, 100)
    Me.lblmoneda1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblmoneda1.Name = "lblmoneda1"
    Me.lblmoneda1.Size = New System.Drawing.Size(41, 44)
    Me.lblmoneda1.TabIndex = 27
    Me.lblmoneda1.Text = "$"
    '
    'lblVuelto
    '
    Me.lblVuelto.AutoSize = True
    Me.lblVuelto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblVuelto.ForeColor = System.Drawing.Color.Brown
    Me.lblVuelto.Location = New System.Drawing.Point(790, 156)
    Me.lblVuelto.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblVuelto.Name = "lblVuelto"
    Me.lblVuelto.Size = New System.Drawing.Size(0, 37)
    Me.lblVuelto.TabIndex = 26
    '
    'lblTotalPagar
    '
    Me.lblTotalPagar.AutoSize = True
    Me.lblTotalPagar.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTotalPagar.ForeColor = System.Drawing.Color.Navy
    Me.lblTotalPagar.Location = New System.Drawing.Point(144, 100)
    Me.lblTotalPagar.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.lblTotalPagar.Name = "lblTotalPagar"
    Me.lblTotalPagar.Size = New System.Drawing.Size(0, 43)
    Me.lblTotalPagar.TabIndex = 25
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.Label10.ForeColor = System.Drawing.Color.Navy
    Me.Label10.Location = New System.Drawing.Point(36, 35)
    Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(242, 44)
    Me.Label10.TabIndex = 24
    Me.Label10.Text = "EL TOTAL DE"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label12.ForeColor = System.Drawing.Color.Navy
    Me.Label12.Location = New System.Drawing.Point(498, 90)
    Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(165, 37)
    Me.Label12.TabIndex = 16
    Me.Label12.Text = "PAGA CON"
    '
    'txtPagaCon
    '
    Me.txtPagaCon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPagaCon.ForeColor = System.Drawing.Color.Black
    Me.txtPagaCon.Location = New System.Drawing.Point(772, 87)
    Me.txtPagaCon.Margin = New System.Windows.Forms.Padding(6)
    Me.txtPagaCon.MaxLength = 9
    Me.txtPagaCon.Name = "txtPagaCon"
    Me.txtPagaCon.Size = New System.Drawing.Size(302, 37)
    Me.txtPagaCon.TabIndex = 6
    Me.txtPagaCon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Label1.ForeColor = System.Drawing.Color.Brown
    Me.Label1.Location = New System.Drawing.Point(496, 156)
    Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(132, 37)
    Me.Label1.TabIndex = 5
    Me.Label1.Text = "VUELTO"
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.White
    Me.Panel1.Controls.Add(Me.btn0)
    Me.Panel1.Controls.Add(Me.btnborrar)
    Me.Panel1.Controls.Add(Me.btn9)
    Me.Panel1.Controls.Add(Me.btn8)
    Me.Panel1.Controls.Add(Me.btn6)
    Me.Panel1.Controls.Add(Me.btn5)
    Me.Panel1.Controls.Add(Me.btn3)
    Me.Panel1.Controls.Add(Me.btn2)
    Me.Panel1.Controls.Add(Me.btn7)
    Me.Panel1.Controls.Add(Me.btn4)
    Me.Panel1.Controls.Add(Me.btn1)
    Me.Panel1.Location = New System.Drawing.Point(1214, 17)
    Me.Panel1.Margin = New System.Windows.Forms.Padding(6)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(440, 510)
    Me.Panel1.TabIndex = 37
    '
    'btn0
    '
    Me.btn0.BackColor = System.Drawing.Color.SteelBlue
    Me.btn0.Controls.Add(Me.Label16)
    Me.btn0.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn0.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn0.Location = New System.Drawing.Point(296, 381)
    Me.btn0.Margin = New System.Windows.Forms.Padding(6)
    Me.btn0.Name = "btn0"
    Me.btn0.Size = New System.Drawing.Size(128, 112)
    Me.btn0.TabIndex = 1
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label16.Location = New System.Drawing.Point(38, 27)
    Me.Label16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(47, 51)
    Me.Label16.TabIndex = 0
    Me.Label16.Text = "0"
    '
    'btnborrar
    '
    Me.btnborrar.BackColor = System.Drawing.Color.SteelBlue
    Me.btnborrar.Controls.Add(Me.Label15)
    Me.btnborrar.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btnborrar.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btnborrar.Location = New System.Drawing.Point(16, 381)
    Me.btnborrar.Margin = New System.Windows.Forms.Padding(6)
    Me.btnborrar.Name = "btnborrar"
    Me.btnborrar.Size = New System.Drawing.Size(268, 112)
    Me.btnborrar.TabIndex = 5
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label15.Location = New System.Drawing.Point(38, 27)
    Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(156, 51)
    Me.Label15.TabIndex = 0
    Me.Label15.Text = "Borrar"
    '
    'btn9
    '
    Me.btn9.BackColor = System.Drawing.Color.SteelBlue
    Me.btn9.Controls.Add(Me.Label14)
    Me.btn9.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn9.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn9.Location = New System.Drawing.Point(296, 254)
    Me.btn9.Margin = New System.Windows.Forms.Padding(6)
    Me.btn9.Name = "btn9"
    Me.btn9.Size = New System.Drawing.Size(128, 112)
    Me.btn9.TabIndex = 4
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label14.Location = New System.Drawing.Point(38, 27)
    Me.Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(47, 51)
    Me.Label14.TabIndex = 0
    Me.Label14.Text = "9"
    '
    'btn8
    '
    Me.btn8.BackColor = System.Drawing.Color.SteelBlue
    Me.btn8.Controls.Add(Me.Label13)
    Me.btn8.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn8.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn8.Location = New System.Drawing.Point(156, 256)
    Me.btn8.Margin = New System.Windows.Forms.Padding(6)
    Me.btn8.Name = "btn8"
    Me.btn8.Size = New System.Drawing.Size(128, 112)
    Me.btn8.TabIndex = 3
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label13.Location = New System.Drawing.Point(38, 27)
    Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(47, 51)
    Me.Label13.TabIndex = 0
    Me.Label13.Text = "8"
    '
    'btn6
    '
    Me.btn6.BackColor = System.Drawing.Color.SteelBlue
    Me.btn6.Controls.Add(Me.Label11)
    Me.btn6.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn6.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn6.Location = New System.Drawing.Point(296, 131)
    Me.btn6.Margin = New System.Windows.Forms.Padding(6)
    Me.btn6.Name = "btn6"
    Me.btn6.Size = New System.Drawing.Size(128, 112)
    Me.btn6.TabIndex = 1
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label11.Location = New System.Drawing.Point(38, 27)
    Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(47, 51)
    Me.Label11.TabIndex = 0
    Me.Label11.Text = "6"
    '
    'btn5
    '
    Me.btn5.BackColor = System.Drawing.Color.SteelBlue
    Me.btn5.Controls.Add(Me.Label8)
    Me.btn5.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn5.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn5.Location = New System.Drawing.Point(156, 131)
    Me.btn5.Margin = New System.Windows.Forms.Padding(6)
    Me.btn5.Name = "btn5"
    Me.btn5.Size = New System.Drawing.Size(128, 112)
    Me.btn5.TabIndex = 1
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label8.Location = New System.Drawing.Point(38, 27)
    Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(47, 51)
    Me.Label8.TabIndex = 0
    Me.Label8.Text = "5"
    '
    'btn3
    '
    Me.btn3.BackColor = System.Drawing.Color.SteelBlue
    Me.btn3.Controls.Add(Me.Label7)
    Me.btn3.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn3.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn3.Location = New System.Drawing.Point(296, 6)
    Me.btn3.Margin = New System.Windows.Forms.Padding(6)
    Me.btn3.Name = "btn3"
    Me.btn3.Size = New System.Drawing.Size(128, 112)
    Me.btn3.TabIndex = 1
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label7.Location = New System.Drawing.Point(38, 27)
    Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(47, 51)
    Me.Label7.TabIndex = 0
    Me.Label7.Text = "3"
    '
    'btn2
    '
    Me.btn2.BackColor = System.Drawing.Color.SteelBlue
    Me.btn2.Controls.Add(Me.Label6)
    Me.btn2.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn2.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn2.Location = New System.Drawing.Point(156, 8)
    Me.btn2.Margin = New System.Windows.Forms.Padding(6)
    Me.btn2.Name = "btn2"
    Me.btn2.Size = New System.Drawing.Size(128, 112)
    Me.btn2.TabIndex = 2
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label6.Location = New System.Drawing.Point(38, 27)
    Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(47, 51)
    Me.Label6.TabIndex = 0
    Me.Label6.Text = "2"
    '
    'btn7
    '
    Me.btn7.BackColor = System.Drawing.Color.SteelBlue
    Me.btn7.Controls.Add(Me.Label5)
    Me.btn7.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn7.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn7.Location = New System.Drawing.Point(16, 256)
    Me.btn7.Margin = New System.Windows.Forms.Padding(6)
    Me.btn7.Name = "btn7"
    Me.btn7.Size = New System.Drawing.Size(128, 112)
    Me.btn7.TabIndex = 1
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label5.Location = New System.Drawing.Point(38, 27)
    Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(47, 51)
    Me.Label5.TabIndex = 0
    Me.Label5.Text = "7"
    '
    'btn4
    '
    Me.btn4.BackColor = System.Drawing.Color.SteelBlue
    Me.btn4.Controls.Add(Me.Label4)
    Me.btn4.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn4.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn4.Location = New System.Drawing.Point(16, 131)
    Me.btn4.Margin = New System.Windows.Forms.Padding(6)
    Me.btn4.Name = "btn4"
    Me.btn4.Size = New System.Drawing.Size(128, 112)
    Me.btn4.TabIndex = 1
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label4.Location = New System.Drawing.Point(38, 27)
    Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(47, 51)
    Me.Label4.TabIndex = 0
    Me.Label4.Text = "4"
    '
    'btn1
    '
    Me.btn1.BackColor = System.Drawing.Color.SteelBlue
    Me.btn1.Controls.Add(Me.Label2)
    Me.btn1.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btn1.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn1.Location = New System.Drawing.Point(16, 8)
    Me.btn1.Margin = New System.Windows.Forms.Padding(6)
    Me.btn1.Name = "btn1"
    Me.btn1.Size = New System.Drawing.Size(128, 112)
    Me.btn1.TabIndex = 0
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Cambria", 16.0!, System.Drawing.FontStyle.Bold)
    Me.Label2.Location = New System.Drawing.Point(38, 27)
    Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(47, 51)
    Me.Label2.TabIndex = 0
    Me.Label2.Text = "1"
    '
    'btn10mil
    '
    Me.btn10mil.BackgroundImage = My.Resources.Resources._10mp
    Me.btn10mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btn10mil.Location = New System.Drawing.Point(1688, 146)
    Me.btn10mil.Margin = New System.Windows.Forms.Padding(6)
    Me.btn10mil.Name = "btn10mil"
    Me.btn10mil.Size = New System.Drawing.Size(276, 110)
    Me.btn10mil.TabIndex = 39
    Me.btn10mil.UseVisualStyleBackColor = True
    '
    'btn5mil
    '
    Me.btn5mil.BackgroundImage = My.Resources.Resources._5mp
    Me.btn5mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btn5mil.Location = New System.Drawing.Point(1688, 271)
    Me.btn5mil.Margin = New System.Windows.Forms.Padding(6)
    Me.btn5mil.Name = "btn5mil"
    Me.btn5mil.Size = New System.Drawing.Size(276, 110)
    Me.btn5mil.TabIndex = 40
    Me.btn5mil.UseVisualStyleBackColor = True
    '
    'btn2mil
    '
    Me.btn2mil.BackgroundImage = My.Resources.Resources._2mp
    Me.btn2mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btn2mil.Location = New System.Drawing.Point(1688, 392)
    Me.btn2mil.Margin = New System.Windows.Forms.Padding(6)
    Me.btn2mil.Name = "btn2mil"
    Me.btn2mil.Size = New System.Drawing.Size(276, 110)
    Me.btn2mil.TabIndex = 41
    Me.btn2mil.UseVisualStyleBackColor = True
    '
    'btn1mil
    '
    Me.btn1mil.BackgroundImage = My.Resources.Resources._1mp
    Me.btn1mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btn1mil.Location = New System.Drawing.Point(1688, 513)
    Me.btn1mil.Margin = New System.Windows.Forms.Padding(6)
    Me.btn1mil.Name = "btn1mil"
    Me.btn1mil.Size = New System.Drawing.Size(276, 110)
    Me.btn1mil.TabIndex = 42
    Me.btn1mil.UseVisualStyleBackColor = True
    '
    'btnBlanco
    '
    Me.btnBlanco.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.btnBlanco.Font = New System.Drawing.Font("Cambria", 14.0!, System.Drawing.FontStyle.Bold)
    Me.btnBlanco.Location = New System.Drawing.Point(1214, 519)
    Me.btnBlanco.Margin = New System.Windows.Forms.Padding(6)
    Me.btnBlanco.Name = "btnBlanco"
    Me.btnBlanco.Size = New System.Drawing.Size(440, 110)
    Me.btnBlanco.TabIndex = 43
    Me.btnBlanco.Text = "Limpiar"
    Me.btnBlanco.UseVisualStyleBackColor = False
    '
    'btn20mil
    '
    Me.btn20mil.BackgroundImage = My.Resources.Resources._20p
    Me.btn20mil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btn20mil.Location = New System.Drawing.Point(1688, 21)
    Me.btn20mil.Margin = New System.Windows.Forms.Padding(6)
    Me.btn20mil.Name = "btn20mil"
    Me.btn20mil.Size = New System.Drawing.Size(276, 110)
    Me.btn20mil.TabIndex = 38
    Me.btn20mil.UseVisualStyleBackColor = True
    '
    'frmCobrar
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.GhostWhite
    Me.ClientSize = New System.Drawing.Size(2286, 836)
    Me.Controls.Add(Me.btnBlanco)
    Me.Controls.Add(Me.btn1mil)
    Me.Controls.Add(Me.btn2mil)
    Me.Controls.Add(Me.btn5mil)
    Me.Controls.Add(Me.btn10mil)
    Me.Controls.Add(Me.btn20mil)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.GroupBox3)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Margin = New System.Windows.Forms.Padding(6)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmCobrar"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "COBRAR"
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.Panel1.ResumeLayout(False)
    Me.btn0.ResumeLayout(False)
    Me.btn0.PerformLayout()
    Me.btnborrar.ResumeLayout(False)
    Me.btnborrar.PerformLayout()
    Me.btn9.ResumeLayout(False)
    Me.btn9.PerformLayout()
    Me.btn8.ResumeLayout(False)
    Me.btn8.PerformLayout()
    Me.btn6.ResumeLayout(False)
    Me.btn6.PerformLayout()
    Me.btn5.ResumeLayout(False)
    Me.btn5.PerformLayout()
    Me.btn3.ResumeLayout(False)
    Me.btn3.PerformLayout()
    Me.btn2.ResumeLayout(False)
    Me.btn2.PerformLayout()
    Me.btn7.ResumeLayout(False)
    Me.btn7.PerformLayout()
    Me.btn4.ResumeLayout(False)
    Me.btn4.PerformLayout()
    Me.btn1.ResumeLayout(False)
    Me.btn1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents btnDebito As System.Windows.Forms.Button
  Friend WithEvents btnCredito As System.Windows.Forms.Button
  Friend WithEvents lblmoneda2 As System.Windows.Forms.Label
  Friend WithEvents btnEfectivo As System.Windows.Forms.Button
  Friend WithEvents lblmoneda1 As System.Windows.Forms.Label
  Friend WithEvents lblVuelto As System.Windows.Forms.Label
  Friend WithEvents lblTotalPagar As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents txtPagaCon As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents txtdescuento As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents lblid As System.Windows.Forms.Label
  Friend WithEvents lbltotalsdcto As System.Windows.Forms.Label
  Friend WithEvents lblcliente As System.Windows.Forms.Label
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents btn0 As System.Windows.Forms.Panel
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents btnborrar As System.Windows.Forms.Panel
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents btn9 As System.Windows.Forms.Panel
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents btn8 As System.Windows.Forms.Panel
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents btn6 As System.Windows.Forms.Panel
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents btn5 As System.Windows.Forms.Panel
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents btn3 As System.Windows.Forms.Panel
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents btn2 As System.Windows.Forms.Panel
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents btn7 As System.Windows.Forms.Panel
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents btn4 As System.Windows.Forms.Panel
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents btn1 As System.Windows.Forms.Panel
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
  Friend WithEvents lblrestante As System.Windows.Forms.Label
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents lblmoneda As System.Windows.Forms.Label
  Friend WithEvents txtTotalAbono As System.Windows.Forms.TextBox
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents lblsaldo As System.Windows.Forms.Label
  Friend WithEvents lblmonedasp As System.Windows.Forms.Label
  Friend WithEvents lblsaldopendiente As System.Windows.Forms.Label
  Friend WithEvents btn20mil As System.Windows.Forms.Button
  Friend WithEvents btn10mil As System.Windows.Forms.Button
  Friend WithEvents btn5mil As System.Windows.Forms.Button
  Friend WithEvents btn2mil As System.Windows.Forms.Button
  Friend WithEvents btn1mil As System.Windows.Forms.Button
  Friend WithEvents btnBlanco As System.Windows.Forms.Button
  Friend WithEvents btntransferencia As System.Windows.Forms.Button
  Friend WithEvents btnCheque As System.Windows.Forms.Button
  Friend WithEvents chknoimprime As System.Windows.Forms.CheckBox

End Class
