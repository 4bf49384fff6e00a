''' <summary>
''' Builds a tab for each locker category and lays out one button per locker, colored by its state.
''' Only lockers in state 1 can be clicked. A click stores that locker's code on an order detail
''' through clsOrdenes. On success, it links the locker to the operation, sets it to state 2 and
''' reloads the order detail in frmListaIngresos. The labels lblIDOperacionPrenda, lblidProducto and
''' lblgrupo have to hold the operation, product and group before a click, since btnClick reads them
''' directly.
''' </summary>
Public Class frmSeleccionarCasillero

    Dim objGeneral = New clsGeneral
    Dim objOrden = New clsOrdenes
    Dim colorsBack As New List(Of System.Drawing.Color)
    Dim colorsFont As New List(Of System.Drawing.Color)


    Private Sub frmSeleccionarCasillero_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargaEstadoCasillero()
    End Sub

    ''' <summary>
    ''' Column 0 of each category row is its key for getCasillerosEstado, and column 2 is the tab
    ''' caption. Tabs keep the order of the category rows.
    ''' </summary>
    Sub cargaEstadoCasillero()
        Dim dt As DataTable = New DataTable
        Dim dtCasillero As DataTable = New DataTable

        dt = objGeneral.getCategoriasCasillero()


        Dim countTabs As Integer
        For Each row As DataRow In dt.Rows
            Dim tabPage = New TabPage
            tabPage.AutoScroll = True

            ' Each tab starts its grid at (7, 7). Buttons are 120 by 110, with six per row, so x
            ' runs 7, 127, 247, 367, 487, 607, and after the sixth button y becomes 117 and x goes
            ' back to 7.
            Dim xPosition As Integer = 7
            Dim yPosition As Integer = 7

            Dim nRows As Integer = 0
            Dim width As Integer = 120
            Dim height As Integer = 110

            tabPage.Text = row.Item(2)

            dtCasillero = objGeneral.getCasillerosEstado(row(0))

            For Each dr As DataRow In dtCasillero.Rows
                Dim btn = New Button
                ' State 1, state 2 and any other state each get their own back color. State 1 is
                ' also the only state wired to btnClick below.
                If dr("IDEstado") = 1 Then
                    btn.BackColor = Drawing.Color.FromArgb(35, 203, 76)
                ElseIf dr("IDEstado") = 2 Then
                    btn.BackColor = Drawing.Color.FromArgb(217, 53, 17)
                Else
                    btn.BackColor = Drawing.Color.FromArgb(217, 144, 17)
                End If

                btn.Font = New Font(Me.Font.FontFamily, 12, FontStyle.Bold)

                btn.ForeColor = Color.Black

                btn.Location = New System.Drawing.Point(xPosition, yPosition)

                ' The name carries the locker ID and its code, joined by an underscore, and
                ' btnClick splits them back apart: index 0 is the ID and index 1 is the code.
                btn.Name = dr("ID") & "_" & dr("Codigo")
                If dr("IDEstado") = 1 Then
                    AddHandler btn.Click, AddressOf btnClick
                End If

                ' The caption is the locker code, a CR LF line break, and then the operation ID in
                ' parentheses.
                btn.Text = dr("Codigo") & Chr(13) & Chr(10) & "(" & dr("IDOperacion") & ")"

                btn.Width = width
                btn.Height = height

                tabPage.Controls.Add(btn)

                nRows += 1
                If nRows Mod 6 = 0 Then
                    yPosition += height
                    xPosition = 7
                Else
                    xPosition += width
                End If


                ' countTabs climbs once per button and once per tab, and goes back to 0 after
                ' passing 14, so it stays in the range 0 to 14.
                countTabs += 1

                If countTabs > 14 Then countTabs = 0


            Next

            TabControlCasillero.TabPages.Add(tabPage)

            countTabs += 1

            If countTabs > 14 Then countTabs = 0

        Next
    End Sub

    Private Sub btnClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim btn As Button = TryCast(sender, Button)
        Dim array() As String = btn.Name.Split("_")


        ' The locker code goes to the order detail, while the locker ID is used below for the link
        ' and the state change.
        If objOrden.modificaCasilleroOperacionDetalle(lblIDOperacionPrenda.Text, lblidProducto.Text, lblgrupo.Text, array(1)) = False Then
            MessageBox.Show("Error interno al modificar casillero", "Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The order detail is reloaded only when the update succeeds; the form closes in
            ' either case. The locker is then occupied by that order.
            objGeneral.addCasilleroOperacion(array(0), lblIDOperacionPrenda.Text)
            ' State 2 matches the state that gets no click handler, so the next load shows this
            ' locker as taken.
            objGeneral.cambiaEstadoCasillero(array(0), 2)
            frmListaIngresos.cargaDetalle(lblIDOperacionPrenda.Text)
        End If

        ' The form closes after a failure too, so choosing another locker means reopening it.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills colorsBack and colorsFont with fifteen pairs, in step, so index i of one goes with
    ''' index i of the other, which matches the 0 to 14 range of countTabs.
    ''' </summary>
    Private Sub colores()
        colorsBack.Add(System.Drawing.Color.FromArgb(32, 59, 100))

        colorsFont.Add((System.Drawing.Color.White))


        colorsBack.Add(System.Drawing.Color.FromArgb(182, 152, 0))
        colorsFont.Add((System.Drawing.Color.White))

       
        colorsBack.Add(System.Drawing.Color.FromArgb(115, 151, 18))

        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(96, 22, 132))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(22, 118, 132))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(255, 145, 12))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(0, 180, 208))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(166, 67, 17))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(140, 107, 159))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(159, 137, 107))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(119, 159, 107))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(56, 85, 118))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(250, 236, 31))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(133, 109, 139))
        colorsFont.Add((System.Drawing.Color.White))

        colorsBack.Add(System.Drawing.Color.FromArgb(212, 109, 78))
        colorsFont.Add((System.Drawing.Color.White))

    End Sub

    Private Sub TabControlCasillero_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlCasillero.SelectedIndexChanged

    End Sub
End Class
