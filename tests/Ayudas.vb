' Helpers shared by the tests: the test database, the message boxes and the clicks.
Imports System.Reflection

' The programs keep their state in modules and drive one display: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ayudas
    Public Const Servidor As String = "127.0.0.1"
    Public Const Usuario As String = "ciber"
    Public Const Contraseña As String = "ciber2k5"

    ''' <summary>The texts of the message boxes answered since the last Responde.</summary>
    Public Mensajes As New List(Of String)
    Private WithEvents tmrDialogos As New Timer With {.Interval = 50}
    Private vlRespuesta As DialogResult
    Private vlPendientes As New List(Of KeyValuePair(Of String, Action(Of Form)))

    ''' <summary>From now on every message box that opens is answered with respuesta and its text kept.</summary>
    Public Sub Responde(ByVal respuesta As DialogResult)
        Mensajes.Clear()
        vlRespuesta = respuesta
        tmrDialogos.Start()
    End Sub

    ''' <summary>Runs accion on the next form of that type that opens, once it shows (a modal one too).</summary>
    Public Sub AlAbrir(ByVal tipo As String, ByVal accion As Action(Of Form))
        vlPendientes.Add(New KeyValuePair(Of String, Action(Of Form))(tipo, accion))
        tmrDialogos.Start()
    End Sub

    Private Sub tmrDialogos_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrDialogos.Tick
        For Each forma As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim pendiente As Integer = vlPendientes.FindIndex(Function(p) p.Key = forma.GetType().Name)
            If pendiente >= 0 AndAlso forma.Visible Then
                Dim accion As Action(Of Form) = vlPendientes(pendiente).Value
                vlPendientes.RemoveAt(pendiente)
                accion(forma)
            ElseIf forma.GetType().Name = "MessageBoxForm" AndAlso forma.Visible Then
                Mensajes.Add(CStr(forma.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(forma)))
                forma.DialogResult = vlRespuesta
            End If
        Next
    End Sub

    ''' <summary>Clicks a control the way the user does: its Click handlers run.</summary>
    Public Sub Pulsa(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>A private field or control of a form.</summary>
    Public Function Campo(Of T)(ByVal objeto As Object, ByVal nombre As String) As T
        Dim tipo As Type = objeto.GetType()
        Do
            Dim miembro As FieldInfo = tipo.GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If miembro IsNot Nothing Then Return CType(miembro.GetValue(objeto), T)
            Dim propiedad As PropertyInfo = tipo.GetProperty(nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If propiedad IsNot Nothing Then Return CType(propiedad.GetValue(objeto), T)
            tipo = tipo.BaseType
        Loop
    End Function

    ''' <summary>Runs a statement or query on the test database and gives back the first table.</summary>
    Public Function Consulta(ByVal sql As String, ParamArray valores() As Object) As DataTable
        Using conexion As New MySqlConnector.MySqlConnection("Server=" & Servidor & ";User Id=" & Usuario & ";Password=" & Contraseña & ";Database=CiberControl_2k5")
            conexion.Open()
            Dim comando As New MySqlConnector.MySqlCommand(sql, conexion)
            For i As Integer = 0 To valores.Length - 1
                comando.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Dim tabla As New DataTable()
            tabla.Load(comando.ExecuteReader())
            Return tabla
        End Using
    End Function

    ''' <summary>The first row a query gives back.</summary>
    Public Function Fila(ByVal sql As String, ParamArray valores() As Object) As DataRow
        Return Consulta(sql, valores).Rows(0)
    End Function

    ''' <summary>Builds a fresh database through the Configurador's own Conecta.</summary>
    Public Sub CreaBaseDeDatos()
        Configurador.ModuloConfigurador.vgServidor = Servidor
        Configurador.ModuloConfigurador.vgLogin = Usuario
        Configurador.ModuloConfigurador.vgPassword = Contraseña
        Configurador.ModuloConfigurador.Conecta()
    End Sub

    ''' <summary>A fresh database, with the Monitor connected to it as its Main does.</summary>
    Public Sub ConectaMonitor()
        CreaBaseDeDatos()
        Monitor.Declaraciones.vgServidor = Servidor
        Monitor.Declaraciones.vgDataBase = "CiberControl_2k5"
        Monitor.Declaraciones.vgLogin = Usuario
        Monitor.Declaraciones.vgPassword = Contraseña
        Monitor.Declaraciones.Conecta()
    End Sub
End Module
