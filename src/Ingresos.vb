' Declares the fields of a Windows Forms window: its controls, a set of helper objects, and state
' values that start at fixed defaults. Dispose releases the components container before the base
' form cleans up. The constructor calls InitializeComponent, and field initializers run before it,
' so the helper objects already exist when the controls are built.
Imports System.Data.SqlServerCe
Imports System.Math
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Ingresos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs if disposing the components
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets event handlers attach to them through Handles clauses.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscarpornombre As System.Windows.Forms.Button
    Friend WithEvents btnIngresos As System.Windows.Forms.Button
    Friend WithEvents btnBuscarTelefono As System.Windows.Forms.Button
    Friend WithEvents btnBuscarIdentificacion As System.Windows.Forms.Button
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIdentificacion As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtTicket As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dteFechaEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtComentario As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents btndel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblmoneda As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents btnIngresar As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid's columns follow as separate fields so code can refer to each column directly
    ''' instead of by index.
    ''' </summary>
    Friend WithEvents dgvOrdenes As System.Windows.Forms.DataGridView
    Friend WithEvents cId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSubtot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cComentario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAddComentario As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cGrupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlTouchVuelto As System.Windows.Forms.Panel

    ''' <summary>
    ''' Each form instance gets its own new helper objects, created when the instance is
    ''' constructed.
    ''' </summary>
    Private objProveedor As New clsProveedor
    Private objProductos As New clsProductos
    Private objOrden As New clsOrdenes
    Private objClientes As New clsClientes
    Private objGeneral As New clsGeneral
    Private serv As New NService
    ''' <summary>
    ''' Both color lists start empty, and nothing here fills them.
    ''' </summary>
    Private colorsBack As New List(Of Color)
    Private colorsFont As New List(Of Color)
    ''' <summary>
    ''' New Integer gives zero, so grupoActual starts at 0.
    ''' </summary>
    Private grupoActual As New Integer
    Private cambio As Boolean = False
    Private idcategoriaselect As Integer
    Private nombrecategoria As String
    ''' <summary>
    ''' concepto and cantImp are Public, so code outside the form can read or set them.
    ''' </summary>
    Public concepto As String
    Public cantImp As Integer
    ''' <summary>
    ''' The thread field stays Nothing until something assigns it.
    ''' </summary>
    Private thread As System.Threading.Thread
    Private emailcliente As String
    Private mifocus As String
    ''' <summary>
    ''' The three counters all start at zero on each new form.
    ''' </summary>
    Private conbilledesc As Integer = 0
    Private conbillepagacon As Integer = 0
    Private conbilleabono As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
