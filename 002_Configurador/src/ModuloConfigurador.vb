' Opens the form at startup and, through Conecta, connects to a MySQL server using the server,
' login and password that the form puts into the public fields. When the connection opens, it
' saves those three values with SaveSetting. It then rebuilds the schema by running Comando1 to
' Comando13 in numeric order: create the database if it is missing, drop five tables, select the
' database, create the tables again and insert two seed rows. The form must fill the public fields
' before it calls Conecta, because Conecta reads nothing else.
Option Explicit On
Imports ByteFX.Data.MySqlClient
Module ModuloConfigurador
    Public vgServidor As String
    Public vgDataBase As String
    Public vgLogin As String
    Public vgPassword As String
    ''' <summary>
    ''' Created with no connection string, so the Close at the start of the first Conecta call has
    ''' an object to act on; each call then replaces it.
    ''' </summary>
    Public cnnMySql As New MySqlConnection()
    ''' <summary>
    ''' Set by Conecta after each attempt to open the connection and read right after to decide
    ''' whether the schema step runs.
    ''' </summary>
    Public bconexionExitosa As Boolean = True

#Region "Conecta"
    ''' <summary>
    ''' Application.Run blocks until the form closes, so the program's lifetime is the form's.
    ''' </summary>
    Sub Main()
        Application.EnableVisualStyles()
        Application.DoEvents()
        Application.Run(New frmConfigurador)
    End Sub
    Public Sub Conecta()
        '----------------- Establecer Conexión con la Base de Datos ---------
        ' The connection of an earlier run is closed before a new one replaces it.
        cnnMySql.Close()
        ' The string has no database part, so the session starts with no default database; an
        ' empty password gives "Password=;".
        cnnMySql = New MySqlConnection("Data Source=" & vgServidor & ";User Id=" & vgLogin & ";Password=" & vgPassword & ";")
        'Abrir la conexión con la Base de Datos
        Try
            cnnMySql.Open()
            bconexionExitosa = True
            ' The settings that worked are where Cliente and Monitor read them in their Main.
            SaveSetting("CiberControl 2k5", "Configuración", "Host", vgServidor)
            SaveSetting("CiberControl 2k5", "Configuración", "Login", vgLogin)
            SaveSetting("CiberControl 2k5", "Configuración", "Password", vgPassword)
        Catch objError As MySqlException
            MessageBox.Show(objError.Message, "Cibercontrol 2k5")
            bconexionExitosa = False
        End Try
        '
        If bconexionExitosa Then
            'Crear las tablas
            Dim cmdComando1, cmdComando2, cmdComando3, cmdComando4, cmdComando5, cmdComando6, cmdComando7, cmdComando8, cmdComando9, cmdComando10, cmdComando11, cmdComando12, cmdComando13 As MySqlCommand
            Dim valorgenerado As Integer

            cmdComando1 = New MySqlCommand(Comando1, cnnMySql)
            cmdComando2 = New MySqlCommand(Comando2, cnnMySql)
            cmdComando3 = New MySqlCommand(Comando3, cnnMySql)
            cmdComando4 = New MySqlCommand(Comando4, cnnMySql)
            cmdComando5 = New MySqlCommand(Comando5, cnnMySql)
            cmdComando6 = New MySqlCommand(Comando6, cnnMySql)
            cmdComando7 = New MySqlCommand(Comando7, cnnMySql)
            cmdComando8 = New MySqlCommand(Comando8, cnnMySql)
            cmdComando9 = New MySqlCommand(Comando9, cnnMySql)
            cmdComando10 = New MySqlCommand(Comando10, cnnMySql)
            cmdComando11 = New MySqlCommand(Comando11, cnnMySql)
            cmdComando12 = New MySqlCommand(Comando12, cnnMySql)
            cmdComando13 = New MySqlCommand(Comando13, cnnMySql)
            'Crear la Base de Datos
            valorgenerado = cmdComando1.ExecuteNonQuery()
            'Eliminar tablas
            valorgenerado = cmdComando2.ExecuteNonQuery()
            ' The drops use qualified names, so they run before any database is selected; Comando1
            ' runs first so the database exists by then.
            valorgenerado = cmdComando3.ExecuteNonQuery()
            valorgenerado = cmdComando4.ExecuteNonQuery()
            valorgenerado = cmdComando5.ExecuteNonQuery()
            valorgenerado = cmdComando6.ExecuteNonQuery()

            ' Comando7 to Comando13 use unqualified table names and would fail with no database
            ' selected without this call.
            cnnMySql.ChangeDatabase("CiberControl_2k5")
            valorgenerado = cmdComando7.ExecuteNonQuery()
            valorgenerado = cmdComando8.ExecuteNonQuery()
            valorgenerado = cmdComando9.ExecuteNonQuery()
            valorgenerado = cmdComando10.ExecuteNonQuery()
            valorgenerado = cmdComando11.ExecuteNonQuery()
            ' Seeds the one usuarios row; because every table was just dropped, each run ends with
            ' exactly one row here and one in parametros.
            valorgenerado = cmdComando12.ExecuteNonQuery()
            'Insert
            valorgenerado = cmdComando13.ExecuteNonQuery()
            ' Puts back the default cursor after the wait cursor set by the form; the failure path
            ' skips this line.
            Cursor.Current = Cursors.Default
        End If
    End Sub


#End Region
#Region "Crear la Base de Datos y las tablas"
    ''' <summary>
    ''' Conecta runs these strings in numeric order, and the drops must come before the creates.
    ''' </summary>
    Private Comando1 As String = "CREATE DATABASE IF NOT EXISTS CiberControl_2k5;"
    Private Comando2 As String = "DROP TABLE IF EXISTS `CiberControl_2k5`.`bitacora`;"
    Private Comando3 As String = "DROP TABLE IF EXISTS `CiberControl_2k5`.`cobro`;"
    Private Comando4 As String = "DROP TABLE IF EXISTS `CiberControl_2k5`.`equipos`;"
    Private Comando5 As String = "DROP TABLE IF EXISTS `CiberControl_2k5`.`parametros`;"
    Private Comando6 As String = "DROP TABLE IF EXISTS `CiberControl_2k5`.`usuarios`;"
    '
    Private Comando7 As String = "CREATE TABLE `bitacora` (`sEquipo` varchar(100) NOT NULL default '',`ID` varchar(100) NOT NULL default '',`sFecha` varchar(100) NOT NULL default '',`sInicio` varchar(100) NOT NULL default '',`sFin` varchar(100) NOT NULL default '',`nTotal` decimal(10,0) NOT NULL default '0',`sStatus` varchar(100) NOT NULL default '0',`sNick` varchar(100) NOT NULL default '',`nDefinido` decimal(10,0) NOT NULL default '0',PRIMARY KEY  (`ID`)) ENGINE=MyISAM;"
    Private Comando8 As String = "CREATE TABLE `cobro` (`ID` varchar(100) NOT NULL default '',`sTiempo` varchar(100) NOT NULL default '',`nTotal` decimal(10,0) NOT NULL default '0',`cReanudarRenta` varchar(100) NOT NULL default '',PRIMARY KEY  (`ID`)) ENGINE=MyISAM;"
    Private Comando9 As String = "CREATE TABLE `equipos` (`sEquipo` varchar(100) NOT NULL default '',`sIP` varchar(100) default '',`ID` varchar(100) default '',`cConectado` varchar(100) default '',`cEstado` varchar(100) default '',`cCambioEquipo` varchar(100) default '',`cCambio` varchar(100) default '',`cOrden` varchar(100) default '',PRIMARY KEY  (`sEquipo`)) ENGINE=MyISAM;"
    ''' <summary>
    ''' parametros has no primary key, so nothing stops a repeat insert from adding a second row.
    ''' </summary>
    Private Comando10 As String = "CREATE TABLE `parametros` (`nPrecio` decimal(10,0) NOT NULL default '0',`nTolerancia` decimal(10,0) NOT NULL default '0',`cPasswordAdministrador` varchar(100) NOT NULL default '') ENGINE=MyISAM;"
    Private Comando11 As String = "CREATE TABLE `usuarios` (`nick` varchar(100) NOT NULL default '',`contraseña` varchar(100) NOT NULL default '',`nombre` varchar(100) NOT NULL default '',`tiempo_acumulado` varchar(100) NOT NULL default '',`email` varchar(50) NOT NULL default '',`ultimo_acceso` varchar(100) NOT NULL default '',`debe` decimal(10,0) NOT NULL default '0',PRIMARY KEY  (`nick`)) ENGINE=MyISAM;"
    Private Comando12 As String = "INSERT INTO usuarios (nick,contraseña,nombre,tiempo_acumulado,email,ultimo_acceso,debe) VALUES ('pg', '654321', 'Público General', '00:00', ' ', ' .', '1');"
    Private Comando13 As String = "INSERT INTO parametros(nPrecio,nTolerancia,cPasswordAdministrador) VALUES (6,4,'123456');"

#End Region
End Module
