' Runs SQL against either an OleDb (Access) source or SQL Server. Reads pick the provider from the
' string in DBMSType, while writes pick it by which execute method the caller uses. Writes are
' queued with SqlQueueing, then run together in one transaction by ExecuteNonQuery or
' ExecuteNonQuerySC, both of which empty the queue afterwards. Failures are caught rather than
' thrown and are reported by a False return; the read and execute methods also leave details in
' LastErrInf and ErrMsg. DbConnectionStr must be set before any call, but ErrLog sets it and
' DBMSType itself.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class clsDbAccess

    ''' <summary>
    ''' GetDataSet compares this to CStr of the clsDefine codes, so it must hold "0" or "1"; any
    ''' other value matches no case, runs nothing and still returns True.
    ''' </summary>
    Public DBMSType As String           ' DBMS種別（0:Access、1:SQL Server）
    Public DbConnectionStr As String    ' 接続文字列
    Public LastErrInf As String         ' 最終エラー情報
    Public ErrMsg As String = ""        ' エラーメッセージ

    ''' <summary>
    ''' Statement queue shared by SqlQueueing and both batch executors; it is a 1-based VB
    ''' Collection created on the first SqlQueueing call.
    ''' </summary>
    Private poSQLCol As Collection
    Private poOleDa As OleDbDataAdapter
    Private poOLeCon As OleDbConnection
    Private poOleTrn As OleDbTransaction
    Private poOleCmd As OleDbCommand
    Private poSCDa As SqlDataAdapter
    Private poSCCon As SqlConnection
    Private poSCTrn As SqlTransaction
    Private poSCCmd As SqlCommand

    ' データセット取得
    Public Function GetDataSet(ByVal asSQL As String, ByRef aoDataSet As DataSet, _
                               Optional ByVal asDataSetName As String = "DataSetTable") As Boolean

        Dim bResult As Boolean = False

        Try
            Select Case DBMSType
                Case CStr(clsDefine.P_DBMS_TYPE_ACCESS)
                    poOleDa = Nothing
                    poOleDa = New OleDbDataAdapter(asSQL, DbConnectionStr)
                    ' The caller's DataSet is replaced before Fill, and Fill opens and closes its
                    ' own connection from the connection string.
                    aoDataSet = New DataSet
                    poOleDa.Fill(aoDataSet)
                Case CStr(clsDefine.P_DBMS_TYPE_MSSQL)
                    poSCCon = Nothing
                    poSCDa = New SqlDataAdapter(asSQL, DbConnectionStr)
                    aoDataSet = New DataSet
                    poSCDa.Fill(aoDataSet)
            End Select
            bResult = True
        Catch ex As Exception
            LastErrInf = ex.ToString
            ' Every failure here, including a bad query, names the connection string rather than
            ' the SQL.
            ErrMsg = "ＤＢ接続時エラー発生 : " & DbConnectionStr
        End Try

        Return bResult

    End Function

    ' SQLをキューに追加
    Public Function SqlQueueing(ByVal asSQL As String) As Boolean

        If poSQLCol Is Nothing Then
            poSQLCol = New Collection
        End If
        ' Duplicates are kept, and the order of Add is the order of execution.
        poSQLCol.Add(asSQL)

        Return True

    End Function

    ' キューのSQLを一括実行（OleDb）
    Public Function ExecuteNonQuery() As Boolean

        Dim i As Integer
        Dim bResult As Boolean = True

        poOLeCon = New OleDbConnection
        poOLeCon.ConnectionString = DbConnectionStr

        Try
            poOLeCon.Open()
            ' All queued statements share this one transaction, so they commit or roll back
            ' together.
            poOleTrn = poOLeCon.BeginTransaction
            poOleCmd = New OleDbCommand
            poOleCmd.Connection = poOLeCon
            poOleCmd.Transaction = poOleTrn
            ' Each statement gets five seconds; the SQL Server variant leaves the provider
            ' default.
            poOleCmd.CommandTimeout = 5
            For i = 1 To poSQLCol.Count
                poOleCmd.CommandText = CStr(poSQLCol(i))
                poOleCmd.ExecuteNonQuery()
            Next
            poOleTrn.Commit()
            poOLeCon.Close()
        Catch ex As Exception
            ' The connection is only open if Open succeeded, which is the only case where a
            ' transaction exists to roll back.
            If poOLeCon.State = ConnectionState.Open Then poOleTrn.Rollback()
            poOLeCon.Close()
            LastErrInf = ex.ToString
            ' When a statement throws, i still indexes it, so the message shows the SQL that
            ' failed; when the connection or the commit fails, no statement is named.
            ErrMsg = "ＤＢ更新エラー : " & If(i >= 1 And i <= poSQLCol.Count, poSQLCol(i), "")
            bResult = False
        End Try

        ' The queue is emptied after failure as well, so a failed batch must be queued again to
        ' retry.
        poSQLCol.Clear()
        Return bResult

    End Function

    ' キューのSQLを一括実行（SQL Server）
    Public Function ExecuteNonQuerySC() As Boolean

        Dim i As Integer
        Dim bResult As Boolean = True

        poSCCon = New SqlConnection
        poSCCon.ConnectionString = DbConnectionStr

        Try
            poSCCon.Open()
            poSCTrn = poSCCon.BeginTransaction
            poSCCmd = New SqlCommand
            poSCCmd.Connection = poSCCon
            poSCCmd.Transaction = poSCTrn
            For i = 1 To poSQLCol.Count
                poSCCmd.CommandText = CStr(poSQLCol(i))
                poSCCmd.ExecuteNonQuery()
            Next
            poSCTrn.Commit()
            poSCCon.Close()
        Catch ex As Exception
            If poSCCon.State = ConnectionState.Open Then poSCTrn.Rollback()
            poSCCon.Close()
            LastErrInf = ex.ToString
            ErrMsg = "ＤＢ更新エラー : " & If(i >= 1 And i <= poSQLCol.Count, poSQLCol(i), "")
            bResult = False
        End Try

        poSQLCol.Clear()
        Return bResult

    End Function

    ' SQLを直接実行（SQL Server）
    Public Function NoQueExecuteNonQuerySC(ByVal sSql As String) As Boolean

        ' Runs one statement in its own transaction without touching the queue; its ErrMsg carries
        ' both the SQL and the full exception text.
        Dim bResult As Boolean = True

        poSCCon = New SqlConnection
        poSCCon.ConnectionString = DbConnectionStr

        Try
            poSCCon.Open()
            poSCTrn = poSCCon.BeginTransaction
            poSCCmd = New SqlCommand
            poSCCmd.Connection = poSCCon
            poSCCmd.Transaction = poSCTrn
            poSCCmd.CommandText = sSql
            poSCCmd.ExecuteNonQuery()
            poSCTrn.Commit()
            poSCCon.Close()
        Catch ex As Exception
            If poSCCon.State = ConnectionState.Open Then poSCTrn.Rollback()
            poSCCon.Close()
            LastErrInf = ex.ToString
            ErrMsg = "ＤＢ更新エラー : " & sSql & " : " & ex.ToString
            bResult = False
        End Try

        Return bResult

    End Function

    ' コネクションプールのクリア（SQL Server）
    Public Function ClearPoolSC() As Boolean

        Dim bResult As Boolean = False

        poSCCon = New SqlConnection
        poSCCon.ConnectionString = DbConnectionStr

        Try
            ' Pools are keyed by connection string, so this clears the pool for DbConnectionStr
            ' without opening a connection; a failure returns False and records nothing.
            SqlConnection.ClearPool(poSCCon)
            bResult = True
        Catch ex As Exception

        End Try

        Return bResult

    End Function

    ' エラーログ書き込み
    Public Function ErrLog(ByVal sConStr As String, ByVal sID As String, ByVal sErr As String) As Object

        ' These overwrite the instance settings, so later calls on the same object use sConStr and
        ' SQL Server.
        DBMSType = CStr(clsDefine.P_DBMS_TYPE_MSSQL)
        DbConnectionStr = sConStr

        Dim sSql As String = "INSERT INTO ErrLog VALUES( "
        ' Single quotes are doubled so each value stays inside its T-SQL literal, e.g. O'Neil
        ' becomes 'O''Neil'. No column list is given, so the values go in table column order:
        ' server time, ID, message.
        sSql = sSql & "GETDATE(), '" & Replace(sID, "'", "''") & "', '" & Replace(sErr, "'", "''") & "' )"

        ErrLog = NoQueExecuteNonQuerySC(sSql)

    End Function

End Class
