' Stand-in for ByteFX.Data.MySqlClient, the MySQL provider the programs import (no registry serves it).
' Only the members the programs call; each one hands its work to the MySqlConnector package.
Namespace ByteFX.Data.MySqlClient

    ''' <summary>A server error, carrying the server's message, as the programs catch it.</summary>
    Public Class MySqlException
        Inherits Exception

        Public Sub New(ByVal inner As MySqlConnector.MySqlException)
            MyBase.New(inner.Message, inner)
        End Sub
    End Class

    Public Class MySqlConnection
        Friend ReadOnly Conexion As MySqlConnector.MySqlConnection

        Public Sub New()
            Conexion = New MySqlConnector.MySqlConnection()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Conexion = New MySqlConnector.MySqlConnection(connectionString)
        End Sub

        Public Sub Open()
            Traduce(Sub() Conexion.Open())
        End Sub

        Public Sub ChangeDatabase(ByVal database As String)
            Traduce(Sub() Conexion.ChangeDatabase(database))
        End Sub

        Public Sub Close()
            Conexion.Close()
        End Sub

        ''' <summary>Runs a call on the server, turning its errors into this provider's MySqlException.</summary>
        Friend Shared Sub Traduce(ByVal llamada As Action)
            Try
                llamada()
            Catch ex As MySqlConnector.MySqlException
                Throw New MySqlException(ex)
            End Try
        End Sub
    End Class

    Public Class MySqlCommand
        Friend ReadOnly Comando As MySqlConnector.MySqlCommand

        Public Sub New()
            Comando = New MySqlConnector.MySqlCommand()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As MySqlConnection)
            Comando = New MySqlConnector.MySqlCommand(commandText, connection.Conexion)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Dim filas As Integer
            MySqlConnection.Traduce(Sub() filas = Comando.ExecuteNonQuery())
            Return filas
        End Function
    End Class

    Public Class MySqlDataAdapter
        Friend ReadOnly Adaptador As New MySqlConnector.MySqlDataAdapter()
        Private vlSelect As MySqlCommand

        Public Property SelectCommand() As MySqlCommand
            Get
                Return vlSelect
            End Get
            Set(ByVal value As MySqlCommand)
                vlSelect = value
                Adaptador.SelectCommand = If(value Is Nothing, Nothing, value.Comando)
            End Set
        End Property

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim filas As Integer
            MySqlConnection.Traduce(Sub() filas = Adaptador.Fill(dataSet, srcTable))
            Return filas
        End Function

        ''' <summary>Writes the table's changes with the commands its MySqlCommandBuilder derives.</summary>
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim filas As Integer
            MySqlConnection.Traduce(Sub() filas = Adaptador.Update(dataSet, srcTable))
            Return filas
        End Function

        ''' <summary>Drops the commands; the adapter can be given a new SelectCommand and used again.</summary>
        Public Sub Dispose()
            SelectCommand = Nothing
        End Sub
    End Class

    Public Class MySqlCommandBuilder
        Private ReadOnly Constructor As New MySqlConnector.MySqlCommandBuilder()
        Private vlAdaptador As MySqlDataAdapter

        Public Sub New(ByVal adapter As MySqlDataAdapter)
            DataAdapter = adapter
        End Sub

        ''' <summary>The adapter whose insert, update and delete commands this builder derives.</summary>
        Public Property DataAdapter() As MySqlDataAdapter
            Get
                Return vlAdaptador
            End Get
            Set(ByVal value As MySqlDataAdapter)
                vlAdaptador = value
                Constructor.DataAdapter = If(value Is Nothing, Nothing, value.Adaptador)
            End Set
        End Property
    End Class

End Namespace
