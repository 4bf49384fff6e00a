''' <summary>
''' Saves a discount for the order, family, product and group held in the labels, then refreshes and
''' focuses frmOperariosBonos.
''' </summary>
Public Class frmDescuentoBono
    Dim objOrden As New clsOrdenes

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Try
            If txtdescuento.Text <> "" Then
                ' A positive lblid updates the existing discount; zero or less inserts a new one.
                If lblid.Text > 0 Then
                    objOrden.modificaDescuentoBono(lblidorden.Text, lblidfamilia.Text, txtdescuento.Text, txtComentario.Text, lblidproducto.Text, lblGrupo.Text)
                    Me.Close()
                    ' The grid is reloaded after this form closes so it lists the saved discount.
                    frmOperariosBonos.grilla()
                    frmOperariosBonos.Focus()
                Else
                    objOrden.insertaDescuentoBono(lblidorden.Text, lblidfamilia.Text, txtdescuento.Text, txtComentario.Text, lblidproducto.Text, lblGrupo.Text)
                    Me.Close()
                    frmOperariosBonos.grilla()
                    frmOperariosBonos.Focus()
                End If
            Else
                MessageBox.Show("Ingrese descuento ")
            End If
        Catch ex As Exception
            ' Errors are shown in a message box; a failed save leaves the form open.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
