Imports Monitor

Public Class ClientesTests
    Implements IDisposable

    ''' <summary>
    ''' The form under test. xUnit builds a new instance of this class for each test and disposes it
    ''' afterwards, so every test starts on a freshly loaded form.
    ''' </summary>
    Private ReadOnly forma As frmClientes

    Public Sub New()
        ' The connection comes first so that the insert reaches the database the form then reads.
        ' The form opens with two customers: the pg row first, then this one.
        ConectaMonitor()
        Consulta("INSERT INTO usuarios VALUES ('ana', '111', 'Ana Lopez', '01:00', 'ana@x.mx', '', 5)")
        forma = New frmClientes()
        forma.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        forma.Dispose()
    End Sub

    ''' <summary>
    ''' Looks up a text box of the form by its control name.
    ''' </summary>
    Private Function Texto(ByVal nombre As String) As TextBox
        Return Campo(Of TextBox)(forma, nombre)
    End Function

    Private Function Estado() As String
        ' lbStatus shows the current position as "n de total".
        Return Campo(Of Label)(forma, "lbStatus").Text
    End Function

    ''' <summary>Types into each field in turn, the focus moving on as the user's clicks move it.</summary>
    Private Sub Escribe(ByVal usuario As String, ByVal nombre As String, ByVal contraseña As String, ByVal repetir As String)
        ' The four texts go, in order, into the first four names of campos below.
        Dim textos() As String = {usuario, nombre, contraseña, repetir}
        ' The fifth name has no text of its own. It only takes the focus at the end, so the last
        ' field typed into loses the focus the same way the earlier ones did.
        Dim campos() As String = {"txtUsuario", "txtNombre", "txtContraseña", "txtRepetir", "txtEmail"}
        For i As Integer = 0 To textos.Length - 1
            Texto(campos(i)).Focus()
            Texto(campos(i)).Text = textos(i)
        Next
        ' textos.Length is 4, which picks txtEmail, one past the last field typed into.
        Texto(campos(textos.Length)).Focus()
    End Sub

    Private Function Nicks() As IEnumerable(Of String)
        Return Consulta("SELECT nick FROM usuarios ORDER BY nick").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0)))
    End Function

    <Fact>
    Public Sub Recorre_MuestraLaPosicionYOrdena()
        ' pg was loaded first, so the form opens on record 1 of 2.
        Assert.Equal("1 de 2", Estado())
        Pulsa(Campo(Of Control)(forma, "btnSiguiente"))
        Assert.Equal("ana", Texto("txtUsuario").Text)
        Assert.Equal("2 de 2", Estado())
        Pulsa(Campo(Of Control)(forma, "btnPrimero"))
        Assert.Equal("1 de 2", Estado())
        Pulsa(Campo(Of Control)(forma, "btnUltimo"))
        ' Going to the last record and then back one lands on record 1 again.
        Pulsa(Campo(Of Control)(forma, "btnAnterior"))
        Assert.Equal("pg", Texto("txtUsuario").Text)

        ' With RadioButton2 checked, the record shown first is the customer inserted in the
        ' constructor.
        Campo(Of RadioButton)(forma, "RadioButton2").Checked = True
        Assert.Equal("Ana Lopez", Texto("txtNombre").Text)
        ' RadioButton3 brings back the opening order, with pg at position 1.
        Campo(Of RadioButton)(forma, "RadioButton3").Checked = True
        Assert.Equal("pg", Texto("txtUsuario").Text)
        Assert.Equal("1 de 2", Estado())
    End Sub

    <Fact>
    Public Sub Nuevo_GrabaSoloConDatosCompletosYContraseñasIguales()
        Pulsa(Campo(Of Control)(forma, "btnNuevo"))
        ' Still bound, the typing would overwrite the customer on screen as the focus moves on.
        Assert.Empty(Texto("txtNombre").DataBindings)
        ' This try has no user and the next has no repeated password, so neither adds a row.
        Escribe("", "Luis Perez", "abc", "abc")
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Escribe("luis", "Luis Perez", "abc", "")
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Assert.Equal({"ana", "pg"}, Nicks())

        ' The answer is set only from here on. The two failed saves above must not have shown any
        ' message box, since Single expects exactly one message.
        Responde(DialogResult.OK)
        Escribe("luis", "Luis Perez", "abc", "abd")
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Assert.Equal("Contraseña Incorrecta", Mensajes.Single())
        Assert.Equal({"ana", "pg"}, Nicks())

        ' Only the repeat field changes. The other fields keep what Escribe typed, and the save
        ' now goes through.
        Texto("txtRepetir").Text = "abc"
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Assert.Equal({"ana", "luis", "pg"}, Nicks())
        Assert.Equal("Luis Perez", Fila("SELECT nombre FROM usuarios WHERE nick = 'luis'")(0))
        Assert.Equal("Público General", Fila("SELECT nombre FROM usuarios WHERE nick = 'pg'")(0))
        ' The new customer becomes record 3 of 3 and stays on screen.
        Assert.Equal("3 de 3", Estado())

        ' A second Nuevo, and one after a Modifica, add a row each and leave the others as they were.
        Pulsa(Campo(Of Control)(forma, "btnNuevo"))
        ' Each Escribe ends by moving the focus to txtEmail, so every field loses the focus before
        ' saving.
        Escribe("beto", "Beto Ruiz", "222", "222")
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        ' Modifica on the row just added changes its name only, and the nick stays the same.
        Pulsa(Campo(Of Control)(forma, "btnModifica"))
        Escribe("beto", "Beto Ramos", "222", "222")
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Pulsa(Campo(Of Control)(forma, "btnNuevo"))
        Escribe("caro", "Caro Diaz", "333", "333")
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        ' Ordered by nick, the names show that each Nuevo inserted one row, the Modifica updated
        ' its row in place, and the pg row kept its name.
        Assert.Equal({"Ana Lopez", "Beto Ramos", "Caro Diaz", "Luis Perez", "Público General"},
                     Consulta("SELECT nombre FROM usuarios ORDER BY nick").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub Modifica_GrabaLosCambiosYCancelaLosDescarta()
        ' Moves to record 2 before editing it.
        Pulsa(Campo(Of Control)(forma, "btnSiguiente"))
        Pulsa(Campo(Of Control)(forma, "btnModifica"))
        Texto("txtNombre").Text = "Otra"
        Pulsa(Campo(Of Control)(forma, "btnCancela"))
        ' Cancela brings back the stored name, so the typed one never reaches the table.
        Assert.Equal("Ana Lopez", Texto("txtNombre").Text)

        Pulsa(Campo(Of Control)(forma, "btnModifica"))
        Texto("txtNombre").Text = "Ana Maria"
        Pulsa(Campo(Of Control)(forma, "btnGraba"))
        Assert.Equal("Ana Maria", Fila("SELECT nombre FROM usuarios WHERE nick = 'ana'")(0))
        ' Saving keeps the form on the same record.
        Assert.Equal("2 de 2", Estado())
    End Sub

    <Fact>
    Public Sub Eliminar_BorraSoloTrasElSi()
        Pulsa(Campo(Of Control)(forma, "btnSiguiente"))
        ' Answering No to the confirmation must leave the table unchanged.
        Responde(DialogResult.No)
        Pulsa(Campo(Of Control)(forma, "btnEliminar"))
        ' The confirmation text names the nick of the customer on screen.
        Assert.Equal("Eliminar cliente: ana", Mensajes.Single())
        Assert.Equal({"ana", "pg"}, Nicks())

        Responde(DialogResult.Yes)
        Pulsa(Campo(Of Control)(forma, "btnEliminar"))
        Assert.Equal({"pg"}, Nicks())
        ' After the delete, the position counts only the one remaining row.
        Assert.Equal("1 de 1", Estado())
    End Sub

    <Fact>
    Public Sub Busca_AvisaSiNoExisteYMuestraAlEncontrado()
        Responde(DialogResult.OK)
        ' TextBox1 is the search box that btnBusca reads.
        Texto("TextBox1").Text = "zzz"
        Pulsa(Campo(Of Control)(forma, "btnBusca"))
        Assert.Equal("No se encontro 'zzz'", Mensajes.Single())

        Dim visto As String = Nothing
        ' The handler runs when frmBusca opens. It records the name shown and whether the field is
        ' read-only, then closes the form so that btnBusca can return.
        AlAbrir("frmBusca", Sub(busca)
                                visto = Campo(Of TextBox)(busca, "txtNombre").Text & "/" & Campo(Of TextBox)(busca, "txtNombre").ReadOnly
                                busca.Close()
                            End Sub)
        Texto("TextBox1").Text = "ana"
        Pulsa(Campo(Of Control)(forma, "btnBusca"))
        Assert.Equal("Ana Lopez/True", visto)
    End Sub

    <Fact>
    Public Sub VerContraseña_MuestraYOcultaLasContraseñas()
        Campo(Of CheckBox)(forma, "CheckBox1").Checked = True
        ' ChrW(0) means no mask, so the password text is visible.
        Assert.Equal(ChrW(0), Texto("txtContraseña").PasswordChar)
        Campo(Of CheckBox)(forma, "CheckBox1").Checked = False
        ' Unchecking masks the fields again. The check is on txtRepetir, which shows the box
        ' governs both password fields.
        Assert.Equal("l"c, Texto("txtRepetir").PasswordChar)
    End Sub

End Class
