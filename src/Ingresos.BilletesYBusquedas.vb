' Handles the payment and lookup side of the Ingresos form. Each banknote button passes its face
' value to suma, and reiniciavalorespago sets every payment label and box back to zero. Client
' search reopens an existing picker form or creates one linked to this form. Pressing Enter in the
' identification box fills the client fields from objClientes, and editing a grid cell recomputes
' txtTotal.
Imports System.Data
Imports TelvaRa.FormFunctions

Partial Public Class Ingresos
    Inherits System.Windows.Forms.Form

    'btn pago billetes
    Private Sub btn20mil_Click(sender As Object, e As EventArgs) Handles btn20mil.Click
        suma(20000)
    End Sub
    Private Sub btn10mil_Click(sender As Object, e As EventArgs) Handles btn10mil.Click
        suma(10000)
    End Sub
    Private Sub btn5mil_Click(sender As Object, e As EventArgs) Handles btn5mil.Click
        suma(5000)
    End Sub
    Private Sub btn2mil_Click(sender As Object, e As EventArgs) Handles btn2mil.Click
        suma(2000)
    End Sub
    Private Sub btn1mil_Click(sender As Object, e As EventArgs) Handles btn1mil.Click
        suma(1000)
    End Sub

    ''' <summary>
    ''' Text takes the number 0 by implicit conversion, so each control shows "0", including the id
    ''' label.
    ''' </summary>
    Private Sub reiniciavalorespago()
        lblTotalPagar.Text = 0
        lbltotalsdcto.Text = 0
        lblrestante.Text = 0
        lblVuelto.Text = 0
        lblsaldo.Text = 0
        txtdescuento.Text = 0
        txtPagaCon.Text = 0
        txtTotalAbono.Text = 0
        lblid.Text = 0

    End Sub
    ''' <summary>
    ''' The picker is named after this form plus "Cli", so a later click finds and reuses the same
    ''' instance instead of opening a second one. Any error from the lookup counts as no form found.
    ''' </summary>
    Private Sub btnBuscarTelefono_Click(sender As Object, e As EventArgs) Handles btnBuscarTelefono.Click
        Dim NameofForm As Form
        Try
            NameofForm = GetFormByName(Me.Name & "Cli")
        Catch ex As Exception
            NameofForm = Nothing

        End Try


        If IsDBNull(NameofForm) Or IsNothing(NameofForm) Then
            dim frmcliente as new frmSeleccionaCliente
            frmcliente.Name = Me.Name & "Cli"
            ' Gives the picker a reference back to this form through frmFrom.
            frmcliente.frmFrom = Me
            frmcliente.Show()
            frmcliente.Focus()
        Else
            NameofForm.Show()
            NameofForm.Focus()

        End If


    End Sub

    ''' <summary>
    ''' Adds column 4 for each row whose column 0 is not 0. For example, rows (1, 500), (0, 300) and
    ''' (2, 200) give 700. With no rows, txtTotal keeps its previous value.
    ''' </summary>
    Private Sub dgvOrdenes_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOrdenes.CellEndEdit
        Dim total As Double
        If dgvOrdenes.RowCount > 0 Then

            For i = 0 To dgvOrdenes.Rows.Count - 1
                If dgvOrdenes(0, i).Value <> 0 Then


                    total += dgvOrdenes(4, i).Value
                End If
            Next

            txtTotal.Text = total

        End If

    End Sub


    Private Sub btnIngresos_Click(sender As Object, e As EventArgs) Handles btnIngresos.Click
        frmListaIngresos.Show()
        frmListaIngresos.Focus()
    End Sub

    Private Sub txtIdentificacion_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtIdentificacion.KeyPress

        ' Chr(13) is Enter, and other keys pass through untouched. Only the first matching row is
        ' used. When nothing matches, the old phone, name and address stay, and focus moves to the
        ' address box.
        If e.KeyChar = Chr(13) Then

            Dim res = New DataTable
            If txtIdentificacion.Text <> "" Then


                res = objClientes.buscaClientexIdentifica(txtIdentificacion.Text)
                If res.Rows.Count > 0 Then

                    'cliente existe
                    txtTelefono.Text = res.Rows(0).Item("Telefono")

                    txtNombre.Text = res.Rows(0).Item("Nombre")
                    txtDireccion.Text = res.Rows(0).Item("Direccion")

                Else
                    'cliente nuevo  lo debo crear primero
                    txtDireccion.Focus()
                End If

            Else
                MessageBox.Show("Ingrese identificación a buscar")

            End If
        End If

    End Sub

    Private Sub txtIdentificacion_TextChanged_1(sender As Object, e As EventArgs) Handles txtIdentificacion.TextChanged

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Ingresos_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown


    End Sub
End Class
