' TEMPORARY placeholder until frmCambioEstado lands. Deleted then.
Public Class frmCambioEstado
    Inherits Form
    Public lblsaldo As New Label, lblcliente As New Label, lblnrodoc As New Label, lblestadoactual As New Label
End Class
