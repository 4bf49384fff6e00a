' TEMPORARY placeholder until frmClientes lands. Deleted then.
Public Class frmClientes
    Inherits Form
End Class
