Imports Cliente
Imports System.Reflection

''' <summary>
''' xUnit builds a new instance for each test, so the constructor gives every test a fresh database
''' and reset module state, and Dispose closes whatever form the test left open.
''' </summary>
Public Class ClienteTests
    Implements IDisposable

    Private forma As frmCiberControl
    ''' <summary>
    ''' The trimmed machine name is the key the tests use to find this machine's rows in equipos and
    ''' bitacora.
    ''' </summary>
    Private ReadOnly equipo As String = SystemInformation.ComputerName.Trim

    ''' <summary>A fresh database and the settings as the Cliente's Main reads them.</summary>
    Public Sub New()
        CreaBaseDeDatos()
        ' This is the account the login tests use, nick ana with password 111. Its name and last
        ' value come back as lblNombre "Ana Lopez" and lblDebe "5" in
        ' Iniciar_AbreLaSesionYDesbloquea.
        Consulta("INSERT INTO usuarios VALUES ('ana', '111', 'Ana Lopez', '01:00', 'ana@x.mx', '', 5)")
        Declaraciones.vgServidor = Servidor
        Declaraciones.vgDataBase = "CiberControl_2k5"
        Declaraciones.vgLogin = Usuario
        Declaraciones.vgPassword = Contraseña
        Declaraciones.Conecta()
        ' With a price of 6 and a tolerance of 4, the tests expect $2.00 after 0 or 8 minutes,
        ' $5.00 after 40 and $9.00 after 80.
        Declaraciones.vgPrecioHora = 6
        Declaraciones.vgTolerancia = 4
        Declaraciones.vgNombre_Equipo = equipo
        Declaraciones.vgIP_Equipo = GetLocalHostIP()
        Declaraciones.vgFecha = Today.ToShortDateString()
        ' The log goes to a temp file that is deleted first, so the Contains checks only see lines
        ' written by this test; File.Delete does not throw when the file is absent.
        vgArchivoLog = IO.Path.Combine(IO.Path.GetTempPath(), "cliente-prueba.2k4")
        IO.File.Delete(vgArchivoLog)
        ' These flags live in a module and outlive each test, so they are reset here.
        vgMuestra = False
        blnSesionActiva = False
        blnCobro = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If forma IsNot Nothing Then forma.Dispose()
    End Sub

    ''' <summary>
    ''' Abre replaces forma without disposing the previous form, so a test that opens two forms must
    ''' dispose the first itself.
    ''' </summary>
    Private Sub Abre()
        forma = New frmCiberControl()
        forma.Show()
    End Sub

    ''' <summary>
    ''' The lookup goes through Campo, which ignores case and walks up base types until it finds the
    ''' field or property.
    ''' </summary>
    Private Function Control(ByVal nombre As String) As Control
        Return Campo(Of Control)(forma, nombre)
    End Function

    Private Sub Entra(ByVal usuario As String, ByVal clave As String)
        Control("txtUsuario").Text = usuario
        Control("txtContraseña").Text = clave
        ' Pulsa runs btnIniciar's Click handlers as a real click would.
        Pulsa(Control("btnIniciar"))
    End Sub

    Private Sub Tic()
        ' The timer's handler is invoked directly, so each call does one tick of the form's
        ' periodic work without waiting on the real timer.
        forma.GetType().GetMethod("tmrTiempo_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(forma, {forma, EventArgs.Empty})
    End Sub

    Private Function Equipo_() As DataRow
        ' Fila takes Rows(0), so it throws when the machine has no row yet.
        Return Fila("SELECT * FROM equipos WHERE sEquipo = @p0", equipo)
    End Function

    Private Function Sesion() As DataRow
        Return Fila("SELECT * FROM bitacora WHERE sEquipo = @p0", equipo)
    End Function

    <Fact>
    Public Sub Inicio_RegistraElEquipoYLoBloquea()
        Keyboard.HookKeyboard()
        SetScreenSaverState(False, False)
        Abre()
        Dim fila As DataRow = Equipo_()
        ' Opening the form registers the machine as connected (cConectado "1"), free (cEstado "L")
        ' and at this machine's IP.
        Assert.Equal({"1", "L", Declaraciones.vgIP_Equipo}, {fila("cConectado"), fila("cEstado"), fila("sIP")})
        Assert.True(forma.TopMost)
        Assert.True(Declaraciones.vgBloqueada)
        Assert.Equal("00;00;00     $0.00", Control("lcdControl").Text)
        Assert.Equal("Bienvenido", Control("lcdStatus").Text)
        forma.Dispose()

        ' The machine is marked disconnected with a wrong IP; reopening must refresh the same row,
        ' and the count check below proves no second row was added.
        Consulta("UPDATE equipos SET cConectado = '0', sIP = 'otra'")
        Abre()
        Assert.Equal({"1", Declaraciones.vgIP_Equipo}, {Equipo_()("cConectado"), Equipo_()("sIP")})
        Assert.Equal(1, Consulta("SELECT * FROM equipos").Rows.Count)
        Keyboard.UnhookKeyboard()
    End Sub

    <Fact>
    Public Sub Iniciar_RechazaUsuarioVacioDesconocidoYContraseñaMala()
        Abre()
        Entra("", "")
        Assert.Equal("No escribio Usuario", Control("lcdStatus").Text)
        Entra("zz", "")
        ' The status joins the typed user directly to "no Existe", with no space between them.
        Assert.Equal("zzno Existe", Control("lcdStatus").Text)
        Entra("ana", "999")
        Assert.Equal("Contraseña Incorrecta", Control("lcdStatus").Text)
        ' Failed logins write no log row and leave the machine locked.
        Assert.Equal(0, Consulta("SELECT * FROM bitacora").Rows.Count)
        Assert.True(Declaraciones.vgBloqueada)
    End Sub

    <Fact>
    Public Sub Iniciar_AbreLaSesionYDesbloquea()
        ' A second machine, logging in within the same second, keeps a log row of its own.
        Declaraciones.vgNombre_Equipo = "otra"
        Abre()
        Dim otra As frmCiberControl = forma
        Declaraciones.vgNombre_Equipo = equipo
        Abre()
        Entra("ana", "111")
        ' The machine name is shared module state, so it is switched to "otra" before the second
        ' form's button is clicked, and the log row is written for that machine.
        Declaraciones.vgNombre_Equipo = "otra"
        Campo(Of Control)(otra, "txtUsuario").Text = "pg"
        Campo(Of Control)(otra, "txtContraseña").Text = "654321"
        Pulsa(Campo(Of Control)(otra, "btnIniciar"))
        otra.Dispose()
        ' Joining on both ID and sEquipo yields two rows only if each equipos row points at its
        ' own bitacora row.
        Assert.Equal(2, Consulta("SELECT * FROM equipos e JOIN bitacora b ON b.ID = e.ID AND b.sEquipo = e.sEquipo").Rows.Count)
        Dim fila As DataRow = Sesion()
        Assert.Equal({"A", "ana"}, {fila("sStatus"), fila("sNick")})
        Assert.Equal({fila("ID"), "O"}, {Equipo_()("ID"), Equipo_()("cEstado")})
        Assert.Equal("Ana Lopez", Control("lblNombre").Text)
        Assert.Equal("5", Control("lblDebe").Text)
        Assert.False(Declaraciones.vgBloqueada)
        Assert.False(forma.TopMost)
        Assert.Contains("Inicio Sesión: ana", IO.File.ReadAllText(vgArchivoLog))
    End Sub

    <Fact>
    Public Sub Tiempo_CadaSegundoMuestraTiempoYMonto()
        Abre()
        Entra("ana", "111")
        ' Moving sInicio back 80 minutes makes the next tick show 01;20 elapsed; the \d lets the
        ' seconds drift while the test runs.
        Consulta("UPDATE bitacora SET sInicio = @p0", Date.Now.AddMinutes(-80).ToString())
        Tic()
        Assert.Matches("^01;20;0\d     \$9\.00$", Control("lcdControl").Text)
        ' Within the tolerance (4) past 5 minutes, still a third of the hour.
        Consulta("UPDATE bitacora SET sInicio = @p0", Date.Now.AddMinutes(-8).ToString())
        Tic()
        Assert.Matches("^00;08;0\d     \$2\.00$", Control("lcdControl").Text)
    End Sub

    <Fact>
    Public Sub Termina_EsperaElCobroYVuelveAlInicioCuandoElMonitorCobra()
        Abre()
        Entra("ana", "111")
        Tic()
        Pulsa(Control("btnTerminar"))
        Dim fila As DataRow = Sesion()
        Assert.Equal("C", fila("sStatus"))
        ' After one tick the charge is 2, the minimum the price of 6 gives in these tests.
        Assert.Equal(2D, fila("nTotal"))
        Assert.True(Declaraciones.vgBloqueada)
        Tic()
        Assert.Equal("*** Gracias ***", Control("lcdStatus").Text)
        ' While it waits for the charge, the form shrinks to a height of 112.
        Assert.Equal(112, forma.Height)

        ' Putting the status back to "A" is how the Monitor cancels the charge: the session
        ' resumes and btnTerminar is enabled again.
        Consulta("UPDATE bitacora SET sStatus = 'A'")
        Tic()
        Assert.Equal("Se Cancelo Cobro", Control("lcdStatus").Text)
        Assert.False(blnCobro)
        Assert.True(Control("btnTerminar").Enabled)

        Pulsa(Control("btnTerminar"))
        Tic()
        ' These two updates play the Monitor charging the session. Once bitacora is "L" and the
        ' machine is freed, the next tick returns to the login screen.
        Consulta("UPDATE bitacora SET sStatus = 'L'")
        Consulta("UPDATE equipos SET ID = ' ', cEstado = 'L'")
        Tic()
        Assert.Equal("Bienvenido", Control("lcdStatus").Text)
        Assert.Equal("", Control("txtUsuario").Text)
        Assert.False(blnSesionActiva)
        Assert.Contains("Cerró Sesión: ana", IO.File.ReadAllText(vgArchivoLog))
    End Sub

    <Fact>
    Public Sub Ordenes_PublicoGeneralSesionMovidaYSesionRecibida()
        Abre()
        ' Order "U" opens a session for pg by itself and clears cOrden to a single space.
        Consulta("UPDATE equipos SET cOrden = 'U'")
        Tic()
        Assert.Equal({"pg", "A"}, {Sesion()("sNick"), Sesion()("sStatus")})
        Assert.Equal(" ", Equipo_()("cOrden"))
        Dim id As String = CStr(Sesion()("ID"))

        ' Order "B" with the log row moved to another machine ends the session here.
        Consulta("UPDATE equipos SET ID = ' ', cEstado = 'L', cOrden = 'B'")
        Consulta("UPDATE bitacora SET sEquipo = 'otro'")
        Tic()
        Assert.False(blnSesionActiva)
        Assert.Equal("Bienvenido", Control("lcdStatus").Text)

        Dim inicio As String = Date.Now.AddMinutes(-40).ToString()
        Consulta("UPDATE bitacora SET sEquipo = @p0, sInicio = @p1", equipo, inicio)
        ' Order "R" with the row pointed back at this machine picks the session up, along with its
        ' original start time.
        Consulta("UPDATE equipos SET ID = @p0, cEstado = 'O', cOrden = 'R'", id)
        Tic()
        Assert.True(blnSesionActiva)
        Assert.Equal("pg", Control("txtUsuario").Text)
        Assert.Equal(inicio, Control("lblInicio").Text)
        Tic()
        Assert.Matches("^00;40;0\d     \$5\.00$", Control("lcdControl").Text)

        ' Charged, the received session's log line names its user.
        Pulsa(Control("btnTerminar"))
        Tic()
        Consulta("UPDATE bitacora SET sStatus = 'L'")
        Consulta("UPDATE equipos SET ID = ' ', cEstado = 'L'")
        Tic()
        ' The trailing NewLine checks that the logged user is exactly pg and nothing follows it.
        Assert.Contains("Cerró Sesión: pg" & Environment.NewLine, IO.File.ReadAllText(vgArchivoLog))
    End Sub

    <Fact>
    Public Sub Inicio_ConElEquipoOcupadoRecuperaLaSesion()
        ' A machine row already occupied, with an active log row five minutes old, makes opening
        ' the form recover that session instead of locking.
        Consulta("INSERT INTO equipos VALUES (@p0, '', 'S1', '0', 'O', ' ', ' ', 'X')", equipo)
        Consulta("INSERT INTO bitacora VALUES (@p0, 'S1', 'hoy', @p1, '00:00', 0, 'A', 'ana', 0)", equipo, Date.Now.AddMinutes(-5).ToString())
        Abre()
        Assert.Equal("Sesion Recuperada", Control("lcdStatus").Text)
        Assert.Equal("ana", Control("txtUsuario").Text)
        Assert.True(blnSesionActiva)
        Assert.False(Declaraciones.vgBloqueada)
        Assert.Equal(" ", Equipo_()("cOrden"))
    End Sub

    <Fact>
    Public Sub Muestra_BloqueaDesbloqueaYNuncaSeCierra()
        Abre()
        ' Close must not dispose the form; with vgMuestra off, the lock controls stay hidden after
        ' a tick.
        forma.Close()
        Assert.False(forma.IsDisposed)
        Tic()
        Assert.False(Control("radBloquea").Visible)

        vgMuestra = True
        ' Setting vgMuestra takes effect on the next tick.
        Tic()
        Assert.True(Control("radBloquea").Visible AndAlso Control("radDesbloquea").Visible AndAlso Control("btnSalir").Visible)
        Campo(Of RadioButton)(forma, "radDesbloquea").Checked = True
        Assert.False(Declaraciones.vgBloqueada)
        Assert.False(forma.TopMost)
        Campo(Of RadioButton)(forma, "radBloquea").Checked = True
        Assert.True(Declaraciones.vgBloqueada)

        ' During a session, each Close toggles Opacity between 0.6 and 1.0 instead of closing the
        ' form.
        Entra("ana", "111")
        forma.Close()
        Assert.Equal(0.6, forma.Opacity, 2)
        forma.Close()
        Assert.Equal(1.0, forma.Opacity, 2)
    End Sub

    <Fact>
    Public Sub Teclado_BloqueadoSeTraganLasTeclasQueSalenDeLaVentana()
        Assert.True(Keyboard.TeclaBloqueada(Keys.Tab, True, False))
        Assert.True(Keyboard.TeclaBloqueada(Keys.Escape, True, False))
        Assert.True(Keyboard.TeclaBloqueada(Keys.Escape, False, True))
        Assert.True(Keyboard.TeclaBloqueada(Keys.LWin, False, False))
        Assert.True(Keyboard.TeclaBloqueada(Keys.RWin, False, False))
        Assert.False(Keyboard.TeclaBloqueada(Keys.Tab, False, False))
        Assert.False(Keyboard.TeclaBloqueada(Keys.Escape, False, False))
        Assert.False(Keyboard.TeclaBloqueada(Keys.A, True, True))

        Dim modulo As Type = GetType(Keyboard)
        ' The struct is boxed as a ValueType, so the reflection SetValue calls below change that
        ' same boxed copy, which is then passed to Procesa.
        Dim tecla As ValueType = CType(Activator.CreateInstance(modulo.GetNestedType("KBDLLHOOKSTRUCT", BindingFlags.NonPublic)), ValueType)
        tecla.GetType().GetField("vkCode").SetValue(tecla, CInt(Keys.Tab))
        ' 0x20 is the LLKHF_ALTDOWN flag, so this is Alt+Tab.
        tecla.GetType().GetField("flags").SetValue(tecla, &H20)
        Dim procesa As MethodInfo = modulo.GetMethod("Procesa", BindingFlags.NonPublic Or BindingFlags.Static)
        Declaraciones.vgBloqueada = True
        ' When locked, Procesa returns 1 and the key is swallowed.
        Assert.Equal(New IntPtr(1), CType(procesa.Invoke(Nothing, {0, IntPtr.Zero, tecla}), IntPtr))
        Declaraciones.vgBloqueada = False
        ' When unlocked, the key goes on to CallNextHookEx, whose result the test expects to be
        ' zero.
        Assert.Equal(IntPtr.Zero, CType(procesa.Invoke(Nothing, {0, IntPtr.Zero, tecla}), IntPtr))
    End Sub

End Class
