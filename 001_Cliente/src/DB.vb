Imports ByteFX.Data.MySqlClient
Public Class DB
    Public DB_dataMySql As New ByteFX.Data.MySqlClient.MySqlDataAdapter
    Public DB_comandoMySql As New ByteFX.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Built on the shared adapter, so this builder derives insert, update and delete commands from
    ''' whatever select command the adapter holds when an update runs.
    ''' </summary>
    Public DB_cmdbMysql As New ByteFX.Data.MySqlClient.MySqlCommandBuilder(DB_dataMySql)

    Public Sub ActualizaDataSet(ByRef prtDataSet As DataSet, ByVal prtTabla As String)
        Dim i As Integer
        Dim lcSelect As String

        ' The builder can only derive write commands from a select over the whole table, so this
        ' text must name the same table that prtDataSet holds.
        lcSelect = "Select * from " & prtTabla

        DB_dataMySql.Dispose()

        Dim lcComando As New ByteFX.Data.MySqlClient.MySqlCommand(lcSelect, cnnMySql)
        Dim lcConstructor As New ByteFX.Data.MySqlClient.MySqlCommandBuilder(DB_dataMySql)

        DB_dataMySql.SelectCommand = lcComando
        lcConstructor.DataAdapter = DB_dataMySql

        ' Sends every pending row change in the prtTabla table of prtDataSet to the server.
        DB_dataMySql.Update(prtDataSet, prtTabla)
        ' Detached, this builder does not add its handler to the next updates of the shared adapter.
        lcConstructor.DataAdapter = Nothing
        i += 1

    End Sub

    Public Function DevuelveDataSet(ByVal prtTabla As String, Optional ByVal prtCondicion As String = "") As DataSet
        Dim i As Integer
        Dim lcSelect As String
        Dim lcDataSet As New DataSet

        DB_dataMySql.Dispose()

        lcSelect = "Select * from " & prtTabla

        ' An empty condition adds no Where clause, so every row of the table is loaded.
        If prtCondicion <> "" Then
            lcSelect &= " Where " & prtCondicion
        End If

        Dim lcComando As New ByteFX.Data.MySqlClient.MySqlCommand(lcSelect, cnnMySql)

        DB_dataMySql.SelectCommand = lcComando
        ' The rows land in a table named prtTabla, the same name ActualizaDataSet later uses to
        ' find the edited rows.
        DB_dataMySql.Fill(lcDataSet, prtTabla)

        i += 1
        Return lcDataSet

    End Function


End Class
