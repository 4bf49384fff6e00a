' TEMPORARY placeholders until Ingresos' own designer, frmCantidad and frmComentarioPrenda land. Deleted then.
Public Class frmCantidad
    Inherits Form
    Public frmFrom As Ingresos
    Public mas As Boolean
    Public indexselected As Integer
    Public lblidproducto As New Label, lblNombre As New Label, lblunidad As New Label, txtCantidad As New TextBox
End Class
Public Class frmComentarioPrenda
    Inherits Form
    Public frmFrom As Ingresos
    Public lblidx As New Label, lblServicio As New Label, txtComentario As New TextBox
End Class
Partial Class Ingresos
    Private Sub InitializeComponent()
    End Sub
End Class
