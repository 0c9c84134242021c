' Reads a table into a new DataSet, optionally filtered and ordered, and writes a DataSet's
' changed rows back to a table. Both methods reuse the instance's adapter and build a "Select *
' from" command on the shared connection cnnMySql, so Conecta must have opened it first. The table
' name, condition and order text are joined into the SQL exactly as passed.
Option Strict Off
Option Explicit On 

Imports System.data
Imports System.data.common
Imports ByteFX.Data.MySqlClient

Public Class DB
    Public DB_dataMySql As New MySqlDataAdapter
    Public DB_comandoMySql As New MySqlCommand
    Public DB_cmdbMysql As New MySqlCommandBuilder(DB_dataMySql)

    Public Sub ActualizaDataSet(ByRef prtDataSet As DataSet, ByVal prtTabla As String)
        Dim sSql As String = "Select * from " & prtTabla
        Dim vlcomandoen As MySqlCommand
        Dim cmdbMysql As MySqlCommandBuilder

        Dim contab As Integer
        DB_dataMySql.Dispose()
        vlcomandoen = New MySqlCommand(sSql, cnnMySql)
        ' The builder derives the insert, update and delete commands that Update needs from the
        ' SelectCommand set next, so that query must name the same table as prtTabla.
        cmdbMysql = New MySqlCommandBuilder(DB_dataMySql)
        DB_dataMySql.SelectCommand = vlcomandoen
        cmdbMysql.DataAdapter = DB_dataMySql
        DB_dataMySql.Update(prtDataSet, prtTabla)
        ' Detached, this builder does not add its handler to the next updates of the shared adapter.
        cmdbMysql.DataAdapter = Nothing
        contab = contab + 1
    End Sub
    Public Function DevuelveDataSet(ByVal prtTabla As String, Optional ByVal prtCondicion As String = "", Optional ByVal prtOrden As String = "") As DataSet
        Dim dt As New DataSet
        Dim contab As Integer
        Dim vlcomandoen As MySqlCommand
        DB_dataMySql.Dispose()
        Dim SQLBusca As String = "Select * from " & prtTabla
        If prtCondicion <> "" Then
            ' For example, prtTabla "equipos" with prtCondicion "nId = 3" gives "Select * from
            ' equipos Where nId = 3".
            SQLBusca = SQLBusca & " Where " & prtCondicion
        End If
        If prtOrden <> "" Then
            ' Order is always ascending, and an empty prtOrden adds no clause.
            SQLBusca = SQLBusca & " order by " & prtOrden & " ASC"
        End If
        vlcomandoen = New MySqlCommand(SQLBusca, cnnMySql)
        DB_dataMySql.SelectCommand = vlcomandoen
        DB_dataMySql.Fill(dt, prtTabla)
        contab = contab + 1
        Return dt
    End Function

End Class
