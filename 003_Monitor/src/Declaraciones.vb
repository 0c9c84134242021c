' Holds the application's shared state: one MySQL connection, a DB wrapper per table,
' configuration values, session values and shared DataSets. Conecta builds the connection string
' from the configuration values that Main fills in and opens the connection that every DB query
' uses. SoloNumeros filters keystrokes down to digits, backspace and Enter.
Option Strict Off
Option Explicit On
Imports ByteFX.Data.MySqlClient

Module Declaraciones

    '---Variables de Configuracion----------------------------
    Public cnnMySql As New MySqlConnection
    ''' <summary>
    ''' Each table gets its own DB instance, so each has its own adapter and SelectCommand and a
    ''' query on one table does not replace another table's command.
    ''' </summary>
    Public db_Equipos As New DB
    Public db_Usuario As New DB
    Public db_Bitacora As New DB
    Public db_Parametros As New DB
    Public vgFecha As String
    Public vgServidor As String
    Public vgDataBase As String
    Public vgLogin As String
    Public vgPassword As String
    ''' <summary>
    ''' Main fills both values from the first row of the parametros table.
    ''' </summary>
    Public vgPrecioHora As Decimal
    Public vgTolerancia As Decimal
    Public vgNombre_Equipo As String
    Public vgIP_Equipo As String
    '---------------------------------------------------------

    '---Variables de Procesos------------------------------------
    Public vgBloqueada As Boolean
    Public vgID As String
    Public vgUsuario As String
    Public vgStatus As String
    Public vgInicio As Date
    Public vgFin As Date
    Public vgTiempo As Date
    Public vgRealizaCobro As Boolean
    '------------------------------------------------------------

    '--Variables de recordsets------------------------------------------------------------
    Public Registro As DataRow
    Public dtEquipos As DataSet
    Public dtUsuario As DataSet
    Public dtBitacora As DataSet
    Public dtParametros As DataSet
    Public RowBusca As DataRow
    '--------------------------------------------------------------------------------------


    Public bconexionExitosa As Boolean = True
    ''' <summary>
    ''' Returns only with cnnMySql open. On a MySqlException it shows the error and opens frmConfigurador
    ''' so the server settings can be changed, then End stops the application.
    ''' </summary>
    Public Sub Conecta()

        Try

            Dim objstrcnn As String
            ' With vgServidor "localhost" and vgLogin "admin", this gives
            ' "Database=CiberControl_2k5;Data Source=localhost;User Id=admin;Password=...;".
            objstrcnn = "Database=" & vgDataBase & ";Data Source=" & vgServidor & ";User Id=" & vgLogin & ";Password=" & vgPassword & ";"

            ' Replacing the connection object means that every command the DB methods build after
            ' this point uses the newly opened connection.
            cnnMySql = New MySqlConnection(objstrcnn)
            cnnMySql.Open()

        Catch ex As MySqlException

            MessageBox.Show(ex.Message & vbCrLf & "Verifique datos del servidor y Reinicie CiberControl 2k5", "Cibercontrol 2k5")

            Dim Frm As New Configurador.frmConfigurador
            Frm.ShowDialog()
            End
        End Try

    End Sub

    Public Enum iconos
        Conectada
        Ocupada
        Cobrar
        Desconectada
    End Enum


    ''' <summary>
    ''' Returns the key code for a digit and 0 for anything else: 53 ('5') is returned unchanged,
    ''' while 65 ('A') is not found by InStr and becomes 0.
    ''' </summary>
    Public Function SoloNumeros(ByVal Keyascii As Short) As Short

        If InStr("1234567890", Chr(Keyascii)) = 0 Then
            SoloNumeros = 0
        Else
            SoloNumeros = Keyascii
        End If

        ' Backspace (8) and Enter (13) replace the 0 set above, so these keys still pass through.
        Select Case Keyascii
            Case 8
                SoloNumeros = Keyascii
            Case 13
                SoloNumeros = Keyascii
        End Select

    End Function

End Module
