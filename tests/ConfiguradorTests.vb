Imports Configurador

Public Class ConfiguradorTests

    <Fact>
    Public Sub CreaTablas_CreaLasTablasConSusFilasYGuardaLaConexion()
        ' Host is cleared first so the last assertions prove that CreaBaseDeDatos writes the
        ' connection settings itself.
        SaveSetting("CiberControl 2k5", "Configuración", "Host", "")
        CreaBaseDeDatos()

        Dim tablas = Consulta("SHOW TABLES").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        ' The names are sorted before comparing, so the order SHOW TABLES returns them in does not
        ' matter.
        Assert.Equal({"bitacora", "cobro", "equipos", "parametros", "usuarios"}, tablas.OrderBy(Function(t) t))
        Dim pg As DataRow = Consulta("SELECT * FROM usuarios").Rows.Cast(Of DataRow)().Single()
        Assert.Equal("pg", pg("nick"))
        Assert.Equal("Público General", pg("nombre"))
        Dim parametros As DataRow = Consulta("SELECT * FROM parametros").Rows.Cast(Of DataRow)().Single()
        ' The single parametros row starts with price 6 and tolerance 4.
        Assert.Equal(6D, parametros("nPrecio"))
        Assert.Equal(4D, parametros("nTolerancia"))
        Assert.Equal(Servidor, GetSetting("CiberControl 2k5", "Configuración", "Host", ""))
        Assert.Equal(Usuario, GetSetting("CiberControl 2k5", "Configuración", "Login", ""))
        Assert.Equal(Contraseña, GetSetting("CiberControl 2k5", "Configuración", "Password", ""))
    End Sub

    <Fact>
    Public Sub CreaTablas_UnaContraseñaMalaMuestraElErrorYElSiguienteIntentoFunciona()
        CreaBaseDeDatos()
        ' A row in equipos lets the test see whether a failed or declined rebuild leaves the old
        ' tables in place.
        Consulta("INSERT INTO equipos (sEquipo) VALUES ('viejo')")

        Responde(DialogResult.OK)
        ' With a wrong password, Conecta shows the server's "Access denied" error as one message
        ' and leaves the existing tables and their rows as they were.
        ModuloConfigurador.vgPassword = "mala"
        ModuloConfigurador.Conecta()
        Assert.Contains("Access denied", Mensajes.Single())
        Assert.Equal(1, Consulta("SELECT * FROM equipos").Rows.Count)

        ' The next call, with the right settings, succeeds and rebuilds the tables empty.
        CreaBaseDeDatos()
        Assert.Equal(0, Consulta("SELECT * FROM equipos").Rows.Count)
    End Sub

    <Fact>
    Public Sub CreaTablas_PideServidorYUsuarioYNoBorraNadaSinElSi()
        CreaBaseDeDatos()
        Consulta("INSERT INTO equipos (sEquipo) VALUES ('viejo')")
        Dim forma As New frmConfigurador()
        forma.Show()
        Dim servidor = Campo(Of TextBox)(forma, "txtServidor")
        Dim usuarioTexto = Campo(Of TextBox)(forma, "txtUsuario")
        Responde(DialogResult.OK)

        ' The server is checked before the user, so the two saves give the two messages in that
        ' order.
        servidor.Text = ""
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        servidor.Text = Ayudas.Servidor
        usuarioTexto.Text = ""
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Assert.Equal({"Falta Servidor", "Falta Usuario"}, Mensajes)

        usuarioTexto.Text = Usuario
        Campo(Of TextBox)(forma, "txtContraseña").Text = Contraseña
        ' With complete data the form asks before rebuilding, and No keeps the existing row.
        Responde(DialogResult.No)
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Assert.Equal(1, Consulta("SELECT * FROM equipos").Rows.Count)

        ' Yes recreates the tables, which drops the row.
        Responde(DialogResult.Yes)
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Assert.Equal(0, Consulta("SELECT * FROM equipos").Rows.Count)
        forma.Dispose()
    End Sub

End Class
