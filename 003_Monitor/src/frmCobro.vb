Public Class frmCobro
    Inherits System.Windows.Forms.Form

#Region " defs "
    Public KeyAscii As Decimal
    ' The charge computed from the session's time, as plMuestra_Tiempo_Y_Total shows it.
    Private vlTotal As Decimal
#End Region

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private Sub frmCobro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lcdCobro.SetXCharsPerLine(18)
        lcdCobro.SetBkColor(System.Drawing.SystemColors.Control)
        lcdCobro.SetColor(System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.ActiveCaption)
        lcdCobro.Size = New Size(288, 24)

        ' Rows(0) expects a log row for vgID and throws if there is none.
        dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & vgID & "'", "")
        Registro = dtBitacora.Tables("bitacora").Rows(0)

        'mostramos el tiempo que estuvo conectado el equipo . . .
        lblUsuario.Text = Registro.Item("snick")
        plMuestra_Tiempo_Y_Total(Registro.Item("sinicio"), _
                                 Registro.Item("sfin"))

        ' Quotes in the nick are doubled so the filter stays a literal.
        dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "nick='" & Replace(lblUsuario.Text, "'", "''") & "'", "")
        ' Registro now points at the user row, so the log row must be read before this.
        Registro = dtUsuario.Tables("usuarios").Rows(0)

        'mostramos los datos del usuario . . .
        lblNombre.Text = Registro.Item("nombre")
        lblEmail.Text = Registro.Item("email")
        lblDebe.Text = Registro.Item("debe")

        ' The labels already hold the values, so the data sets can go.
        dtBitacora.Dispose()
        dtUsuario.Dispose()
    End Sub

#Region " defs "
    Public Sub plMuestra_Tiempo_Y_Total(ByVal dtInicio As DateTime, _
                                        ByVal DtFinal As DateTime)
        Dim diff As TimeSpan
        Dim total As Decimal
        Dim minutos As Decimal


        'calculamos el tiempo, o tiempo transcurrido entre dos fechas (horas, minutos y segundos)
        diff = DtFinal.Subtract(dtInicio).Duration()

        'calculamos el total a pagar, multiplicando las horas por el precio . . .
        total = CDec(Int(diff.TotalHours).ToString) * vgPrecioHora
        'y sumando los minutos, de acuerdo a una tolerancia en los minutos.

        minutos = CDec(diff.Minutes.ToString)
        '5 minutos, más la tolerancia, sumale un tercio del costo de una hora
        If minutos <= (5 + vgTolerancia) Then
            ' Each tier ends tolerance minutes later: with 4, 0–9 adds a third of the rate, 10–39 a
            ' half, 40–49 a half plus a third, 50–59 a full hour. Even zero minutes adds a third.
            ' For example, 1:20 at 30 per hour costs 30 + 15 = 45.
            total = total + (vgPrecioHora / 3)
            '35 minutos, más la tolerancia, sumale un medio del costo de una hora
        ElseIf minutos > (5 + vgTolerancia) And minutos <= (35 + vgTolerancia) Then
            total = total + (vgPrecioHora / 2)
            '45 minutos, más la tolerancia, sumale un medio más un tercio del costo de una hora
        ElseIf minutos > (35 + vgTolerancia) And minutos <= (45 + vgTolerancia) Then
            total = total + ((vgPrecioHora / 2) + (vgPrecioHora / 3))
            'una hora más la tolerancia, entonces le sumas todo el costo de una hora al total
        ElseIf minutos > (45 + vgTolerancia) Then
            total = total + vgPrecioHora
        End If

        'mostramos el total obtenido . . .
        vlTotal = total
        lcdCobro.SetText(Int(diff.TotalHours).ToString.PadLeft(2, "0"c) + ";" + _
                         diff.Minutes.ToString.PadLeft(2, "0"c) + ";" + _
                         diff.Seconds.ToString.PadLeft(2, "0"c) + ";" + _
                         Format(CStr(total), "Currency").PadLeft(10, " "c))
        lcdCobro.Text = (Int(diff.TotalHours).ToString.PadLeft(2, "0"c) + ";" + _
                         diff.Minutes.ToString.PadLeft(2, "0"c) + ";" + _
                         diff.Seconds.ToString.PadLeft(2, "0"c) + ";" + _
                         Format(CStr(total), "Currency").PadLeft(10, " "c))

    End Sub
#End Region

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        vgRealizaCobro = False
        Me.Close()
    End Sub

#Region " liquidar "
    Private Sub btnLiquidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiquidar.Click
        If chkAplicar.Checked = True Then
            dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & vgID & "'", "")
            Registro = dtBitacora.Tables("bitacora").Rows(0)

            Registro.BeginEdit()
            ' Stores the typed total as ntotal; an emptied box is 0. If the box is unchecked, the
            ' log row is not written here.
            Registro.Item("ntotal") = CDec(Val(txtOtroTotal.Text))
            Registro.EndEdit()

            db_Bitacora.ActualizaDataSet(dtBitacora, "bitacora")
        End If

        'si se cobra el uso del equipo sin registrado, aumentamos su debe
        If chkDebe.Checked = True Then
            dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "nick='" & Replace(lblUsuario.Text, "'", "''") & "'", "")
            Registro = dtUsuario.Tables("usuarios").Rows(0)

            Registro.BeginEdit()
            ' Adds the total charged to the stored debt: the typed one if it is applied, else the
            ' computed one.
            Registro.Item("debe") = Registro.Item("debe") + If(chkAplicar.Checked, CDec(Val(txtOtroTotal.Text)), vlTotal)
            Registro.EndEdit()

            db_Usuario.ActualizaDataSet(dtUsuario, "usuarios")
        End If

        ' vgRealizaCobro tells the caller whether the session was settled.
        vgRealizaCobro = True
        ' Close ends ShowDialog; plCobra disposes the form.
        Me.Close()
    End Sub
#End Region

    Private Sub txtOtroTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOtroTotal.KeyPress
        Dim tmp As Decimal
        tmp = Asc(e.KeyChar) 'convertimos en el mismo control
        tmp = SoloNumeros(CShort(tmp)) 'solo permitimos numeros . . .
        ' SoloNumeros returning 0 means the key is rejected.
        If tmp = 0 Then e.Handled = True 'cacha el evento para que no se haga el input
    End Sub
End Class
