Imports Monitor
Imports System.Net
Imports System.Net.Sockets

Public Class MonitorTests
    Implements IDisposable

    ''' <summary>
    ''' The monitor form under test, built and refreshed anew for each test.
    ''' </summary>
    Private ReadOnly forma As frmMonitor

    ''' <summary>A fresh database with four machines: free, occupied, ready to charge and not connected.</summary>
    Public Sub New()
        ConectaMonitor()
        ' The hourly price and tolerance are set before the form is built. The charges checked
        ' below rely on 6 and 4.
        Declaraciones.vgPrecioHora = 6
        Declaraciones.vgTolerancia = 4
        ' This customer starts with a debt of 5, which the second charge case adds to.
        Consulta("INSERT INTO usuarios VALUES ('ana', '111', 'Ana Lopez', '01:00', 'ana@x.mx', '', 5)")
        ' A blank ID marks a machine with no session. PC4 is the only machine not connected.
        Consulta("INSERT INTO equipos (sEquipo, ID, cConectado, cEstado, cOrden) VALUES " &
                 "('PC1', ' ', '1', 'L', ' '), ('PC2', 'S2', '1', 'O', ' '), ('PC3', 'S3', '1', 'O', ' '), ('PC4', ' ', '0', 'L', ' ')")
        ' S2 on PC2 began 20 minutes ago and is still active ('A'). S3 on PC3 ran from 80 to 10
        ' minutes ago, 70 minutes in all, and is closed ('C'), waiting to be charged. The times
        ' are passed as Date.ToString text.
        Consulta("INSERT INTO bitacora VALUES ('PC2', 'S2', 'hoy', @p0, '00:00', 0, 'A', 'ana', 0), ('PC3', 'S3', 'hoy', @p1, @p2, 0, 'C', 'pg', 0)",
                 Date.Now.AddMinutes(-20).ToString(), Date.Now.AddMinutes(-80).ToString(), Date.Now.AddMinutes(-10).ToString())
        forma = New frmMonitor()
        forma.Show()
        ' The refresh after Show is what gives PC3 its ready-to-charge icon. A form that has only
        ' been loaded still shows PC3 as occupied.
        forma.plActualizaEquipos()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        forma.Dispose()
    End Sub

    Private Function Equipos() As ListView
        Return Campo(Of ListView)(forma, "lvwEquipos")
    End Function

    Private Sub Selecciona(ByVal equipo As String)
        ' Single fails the test if the machine name is missing or appears twice.
        Dim item As ListViewItem = Equipos().Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = equipo)
        item.Selected = True
        ' Marks the item selected, then fills the session panel and sets the buttons for it.
        forma.plTraeDatosUsuario(item)
        forma.plMenus(item)
    End Sub

    <Fact>
    Public Sub Inicio_MuestraLosEquiposConSuEstadoYSoloLosPrimerosCuatro()
        ' A fifth connected machine, beyond the four the form shows.
        Consulta("INSERT INTO equipos (sEquipo, cConectado) VALUES ('PC5', '1')")
        Dim otra As New frmMonitor()
        otra.Show()
        Dim iconos = Campo(Of ListView)(otra, "lvwEquipos").Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.ImageIndex)
        ' Icon indexes: 0 for free, 1 for occupied, 3 for not connected. PC3 shows 1 here because
        ' no refresh has run yet.
        Assert.Equal({"PC1=0", "PC2=1", "PC3=1", "PC4=3"}, iconos)
        ' Calling AgregaEquipos again adds nothing: both the list and the image list stay at four.
        otra.AgregaEquipos()
        Assert.Equal(4, Campo(Of ListView)(otra, "lvwEquipos").Items.Count)
        Assert.Equal(4, Campo(Of ImageList)(otra, "imgEquipos").Images.Count)
        ' The fifth row does not make each refresh rebuild the list and lose the selection.
        Campo(Of ListView)(otra, "lvwEquipos").Items(1).Selected = True
        ' The timer handler is private, so reflection invokes it with the form as sender.
        otra.GetType().GetMethod("tmrMonitor_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(otra, {otra, EventArgs.Empty})
        Assert.Equal("PC2", Campo(Of ListView)(otra, "lvwEquipos").SelectedItems(0).Text)
        otra.Dispose()
    End Sub

    <Fact>
    Public Sub Refresco_MarcaListoParaCobrarYMuestraLaSesionElegida()
        ' After the constructor's refresh, PC3 carries 2, ready to charge.
        Assert.Equal({0, 1, 2, 3}, Equipos().Items.Cast(Of ListViewItem)().Select(Function(i) i.ImageIndex))

        Selecciona("PC2")
        Assert.Equal("ana", Campo(Of Label)(forma, "lblUsuario").Text)
        Assert.Equal("Ana Lopez", Campo(Of Label)(forma, "lblNombre").Text)
        Assert.Equal("ana@x.mx", Campo(Of Label)(forma, "lblEmail").Text)
        Assert.Equal("01:00", Campo(Of Label)(forma, "lblAcumulado").Text)
        ' Only hours and minutes are checked, since the seconds depend on when the test runs: 20
        ' minutes since S2 started.
        Assert.StartsWith("00;20;", Campo(Of Control)(forma, "lcdMonitor1").Text)
        Assert.True(Campo(Of Control)(forma, "btnCambiar").Enabled)

        Selecciona("PC3")
        ' 70 minutes between start and end give 01;10;00 and $9.00 at $6 an hour.
        Assert.Equal("01;10;00     $9.00", Campo(Of Control)(forma, "lcdMonitor1").Text)
        Assert.True(Campo(Of Control)(forma, "btnCobrar").Enabled)

        ' Nothing selected, the session shown can no longer be charged.
        Equipos().Items(2).Selected = False
        Assert.False(Campo(Of Control)(forma, "btnCobrar").Enabled)

        ' Closing S2 in the database turns PC2 to icon 2 on the next refresh.
        Consulta("UPDATE bitacora SET sStatus = 'C' WHERE ID = 'S2'")
        forma.plActualizaEquipos()
        Assert.Equal(2, Equipos().Items(1).ImageIndex)

        ' The machine of the session shown is gone: so is the session from the panel.
        Consulta("DELETE FROM equipos WHERE sEquipo = 'PC2'")
        ' With the PC2 row gone, filling the panel from its item blanks the user label and clears
        ' vgID.
        forma.plTraeDatosUsuario(Equipos().Items(1))
        Assert.Equal({"", ""}, {Campo(Of Label)(forma, "lblUsuario").Text, Declaraciones.vgID})
    End Sub

    <Fact>
    Public Sub Cobrar_LiquidaConOtroTotalYLoSumaALaDeuda()
        Selecciona("PC3")
        AlAbrir("frmCobro", Sub(cobro)
                                 Assert.Equal("Público General", Campo(Of Label)(cobro, "lblNombre").Text)
                                 ' lblDebe shows pg's current debt of 1.
                                 Assert.Equal("1", Campo(Of Label)(cobro, "lblDebe").Text)
                                 Campo(Of TextBox)(cobro, "txtOtroTotal").Text = "15"
                                 Campo(Of CheckBox)(cobro, "chkAplicar").Checked = True
                                 ' With both boxes checked, the typed total replaces the computed
                                 ' charge and is also added to the debt.
                                 Campo(Of CheckBox)(cobro, "chkDebe").Checked = True
                                 Pulsa(Campo(Of Control)(cobro, "btnLiquidar"))
                             End Sub)
        ' The button opens frmCobro, where the handler registered above fills it in and settles.
        Pulsa(Campo(Of Control)(forma, "btnCobrar"))

        Dim sesion As DataRow = Fila("SELECT * FROM bitacora WHERE ID = 'S3'")
        Assert.Equal("L", sesion("sStatus"))
        Assert.Equal(15D, sesion("nTotal"))
        Dim pg As DataRow = Fila("SELECT * FROM usuarios WHERE nick = 'pg'")
        ' The old debt plus the typed total: 1 + 15 = 16.
        Assert.Equal(16D, pg("debe"))
        Assert.Equal(sesion("sInicio"), pg("ultimo_acceso"))
        Dim equipo As DataRow = Fila("SELECT * FROM equipos WHERE sEquipo = 'PC3'")
        Assert.Equal("L", equipo("cEstado"))
        ' The machine is freed, and its ID is blank once the padding is trimmed.
        Assert.Equal("", CStr(equipo("ID")).Trim())

        ' Without Aplicar, the debt grows by the computed charge, not the typed total: 8 minutes,
        ' within the tolerance, cost a third of the hour ($2).
        Consulta("UPDATE bitacora SET sStatus = 'C', sFin = @p0 WHERE ID = 'S2'", Date.Now.AddMinutes(-12).ToString())
        forma.plActualizaEquipos()
        Selecciona("PC2")
        AlAbrir("frmCobro", Sub(cobro)
                                 Campo(Of TextBox)(cobro, "txtOtroTotal").Text = "7"
                                 Campo(Of CheckBox)(cobro, "chkDebe").Checked = True
                                 Pulsa(Campo(Of Control)(cobro, "btnLiquidar"))
                             End Sub)
        Pulsa(Campo(Of Control)(forma, "btnCobrar"))
        ' The old debt of 5 plus the $2 charge gives 7. The typed 7 equals the result only by
        ' coincidence.
        Assert.Equal(7D, Fila("SELECT debe FROM usuarios WHERE nick = 'ana'")(0))
    End Sub

    <Fact>
    Public Sub Cobrar_SinCasillasSoloLiquidaYCancelarNoCambiaNada()
        Selecciona("PC3")
        ' Cancelar is pressed inside frmCobro.
        AlAbrir("frmCobro", Sub(cobro) Pulsa(Campo(Of Control)(cobro, "btnCancelar")))
        ' plCobra is the same path btnCobrar takes, called directly here.
        forma.plCobra()
        ' A cancelled charge leaves the session closed and the machine occupied.
        Assert.Equal("C", Fila("SELECT sStatus FROM bitacora WHERE ID = 'S3'")(0))
        Assert.Equal("O", Fila("SELECT cEstado FROM equipos WHERE sEquipo = 'PC3'")(0))

        Selecciona("PC3")
        AlAbrir("frmCobro", Sub(cobro)
                                 Campo(Of TextBox)(cobro, "txtOtroTotal").Text = "15"
                                 Pulsa(Campo(Of Control)(cobro, "btnLiquidar"))
                             End Sub)
        forma.plCobra()
        Dim sesion As DataRow = Fila("SELECT * FROM bitacora WHERE ID = 'S3'")
        Assert.Equal("L", sesion("sStatus"))
        ' With neither box checked, nTotal stays 0 and the debt stays 1, yet the session and the
        ' machine are still released.
        Assert.Equal(0D, sesion("nTotal"))
        Assert.Equal(1D, Fila("SELECT debe FROM usuarios WHERE nick = 'pg'")(0))
        Assert.Equal("L", Fila("SELECT cEstado FROM equipos WHERE sEquipo = 'PC3'")(0))
    End Sub

    <Fact>
    Public Sub CancelaCobro_DevuelveLaSesionAOcupada()
        Selecciona("PC3")
        Pulsa(Campo(Of Control)(forma, "btnCancelaCobro"))
        Assert.Equal("A", Fila("SELECT sStatus FROM bitacora WHERE ID = 'S3'")(0))
        forma.plActualizaEquipos()
        ' After the refresh, PC3 shows the occupied icon again.
        Assert.Equal(1, Equipos().Items(2).ImageIndex)
    End Sub

    <Fact>
    Public Sub PublicoGeneral_ElBotonYElMenuOrdenanU()
        Selecciona("PC1")
        Pulsa(Campo(Of Control)(forma, "btnPG"))
        ' btnPG stores the order U on the selected machine.
        Assert.Equal("U", Fila("SELECT cOrden FROM equipos WHERE sEquipo = 'PC1'")(0))

        ' Orders are reset between steps so each assertion sees only the latest click.
        Consulta("UPDATE equipos SET cOrden = ' '")
        Assert.True(Campo(Of MenuItem)(forma, "MenuItem1").Enabled)
        ' The context menu item gives the same order for the selected machine.
        Campo(Of MenuItem)(forma, "MenuItem1").PerformClick()
        Assert.Equal("U", Fila("SELECT cOrden FROM equipos WHERE sEquipo = 'PC1'")(0))

        ' Still enabled with nothing selected, it orders nothing.
        Consulta("UPDATE equipos SET cOrden = ' '")
        Equipos().Items(0).Selected = False
        Pulsa(Campo(Of Control)(forma, "btnPG"))
        Assert.Equal(0, Consulta("SELECT * FROM equipos WHERE cOrden = 'U'").Rows.Count)
    End Sub

    <Fact>
    Public Sub CambiarEquipo_MueveLaSesionAlEquipoLibre()
        Selecciona("PC2")
        ' The width is kept to check that the form ends at the same size after the change.
        Dim ancho As Integer = forma.Width
        Pulsa(Campo(Of Control)(forma, "btnCambiar"))
        Dim cambio As ListView = Campo(Of ListView)(forma, "lvwCambio")
        ' Only PC1 is offered: PC3 is occupied, and PC4 is free but not connected.
        Assert.Equal({"PC1"}, cambio.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))

        cambio.Items(0).Selected = True
        ' A point 5 pixels inside the first item's corner.
        Dim centro As Point = cambio.Items(0).Bounds.Location + New Size(5, 5)
        ' The private handlers are invoked by reflection in the order a double click raises them:
        ' MouseDown with a click count of 2 at that point, then DoubleClick.
        forma.GetType().GetMethod("lvwCambio_MouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(forma, {cambio, New MouseEventArgs(MouseButtons.Left, 2, centro.X, centro.Y, 0)})
        Responde(DialogResult.Yes)
        forma.GetType().GetMethod("lvwCambio_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(forma, {cambio, EventArgs.Empty})

        ' The confirmation names both the old and the new machine.
        Assert.Equal("Cambiar Equipo PC2 al Equipo PC1", Mensajes.Single())
        Dim viejo As DataRow = Fila("SELECT * FROM equipos WHERE sEquipo = 'PC2'")
        ' The old machine loses its ID and becomes free with order B. The new one takes S2,
        ' becomes occupied with order R, and the session row moves with it.
        Assert.Equal({"", "L", "B"}, {viejo("ID"), viejo("cEstado"), viejo("cOrden")})
        Dim nuevo As DataRow = Fila("SELECT * FROM equipos WHERE sEquipo = 'PC1'")
        Assert.Equal({"S2", "O", "R"}, {nuevo("ID"), nuevo("cEstado"), nuevo("cOrden")})
        Assert.Equal("PC1", Fila("SELECT sEquipo FROM bitacora WHERE ID = 'S2'")(0))
        Assert.Equal(ancho, forma.Width)
    End Sub

    <Fact>
    Public Sub CambiarEquipo_SinOtroEquipoAvisaYSinLibresNoCambia()
        ' Only PC2 remains, so there is no other machine to move to.
        Consulta("DELETE FROM equipos WHERE sEquipo <> 'PC2'")
        Dim sola As New frmMonitor()
        sola.Show()
        Responde(DialogResult.OK)
        ' Cambio on a new form holding only PC2 reports that none is available.
        sola.Cambio()
        Assert.Equal("No hay equipos disponibles", Mensajes.Single())
        sola.Dispose()

        ' With every machine occupied, the change list is empty and the main list stays enabled.
        Consulta("UPDATE equipos SET cEstado = 'O'")
        forma.plActualizaEquipos()
        Selecciona("PC2")
        forma.Cambio()
        Assert.Empty(Campo(Of ListView)(forma, "lvwCambio").Items)
        Assert.True(Equipos().Enabled)
    End Sub

    ''' <summary>
    ''' Each case gives the minutes used and the display expected at $6 an hour with tolerance 4. 50
    ''' minutes already charge the full hour, and 80 give $9: the $6 hour plus $3 for the remaining
    ''' 20 minutes.
    ''' </summary>
    <Theory>
    <InlineData(9, "00;09;00     $2.00")>
    <InlineData(39, "00;39;00     $3.00")>
    <InlineData(49, "00;49;00     $5.00")>
    <InlineData(50, "00;50;00     $6.00")>
    <InlineData(80, "01;20;00     $9.00")>
    Public Sub Tarifa_CobraCadaHoraYUnaFraccionPorLosMinutos(ByVal minutos As Integer, ByVal esperado As String)
        ' The start is midnight today, since only the span between the two times matters.
        Dim inicio As Date = Date.Today
        forma.plMuestra_Tiempo_Y_Total(inicio, inicio.AddMinutes(minutos))
        Assert.Equal(esperado, Campo(Of Control)(forma, "lcdMonitor1").Text)
    End Sub

    <Fact>
    Public Sub SoloNumeros_DejaDigitosRetrocesoYEnter()
        ' Digits pass unchanged and letters become 0. Codes 8 (backspace) and 13 (Enter) also
        ' pass.
        Assert.Equal(CShort(AscW("7"c)), Declaraciones.SoloNumeros(AscW("7"c)))
        Assert.Equal(0S, Declaraciones.SoloNumeros(AscW("A"c)))
        Assert.Equal(8S, Declaraciones.SoloNumeros(8))
        Assert.Equal(13S, Declaraciones.SoloNumeros(13))
    End Sub

    <Fact>
    Public Sub Daytime_LeeLaLineaDeNistYSinServidorDaLaHoraPropia()
        ' Points the Daytime setting at the loopback address so GetTime reaches the local
        ' listener.
        SaveSetting("CiberControl 2k5", "Configuración", "Daytime", "127.0.0.1")
        ' Port 13 is the daytime port. The listener answers one connection with a single
        ' NIST-style line wrapped in line feeds.
        Dim servidor As New TcpListener(IPAddress.Loopback, 13)
        servidor.Start()
        servidor.BeginAcceptTcpClient(Sub(r)
                                          Using cliente As TcpClient = servidor.EndAcceptTcpClient(r)
                                              Dim linea As Byte() = Text.Encoding.ASCII.GetBytes(vbLf & "61389 26-12-15 18:04:05 00 0 0 450.2 UTC(NIST) *" & vbLf)
                                              cliente.GetStream().Write(linea, 0, linea.Length)
                                          End Using
                                      End Sub, Nothing)
        Dim hora As Date = Daytime.GetTime()
        servidor.Stop()
        ' The parsed time must come back marked as UTC.
        Assert.Equal(New Date(2026, 12, 15, 18, 4, 5), hora)
        Assert.Equal(DateTimeKind.Utc, hora.Kind)

        ' With the listener stopped, GetTime falls back to the machine's own UTC clock, which the
        ' test accepts within a few seconds.
        Assert.InRange(Daytime.GetTime(), Date.UtcNow.AddSeconds(-5), Date.UtcNow.AddSeconds(1))
    End Sub

End Class
