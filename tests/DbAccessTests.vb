Public Class DbAccessTests
    <Fact>
    Public Sub UnreachableDatabaseIsReportedAsFalse()
        ' No server listens on port 1 of this machine
        Dim db As New clsDbAccess
        Assert.False(CBool(db.ErrLog("Data Source=localhost,1;Connect Timeout=1", "ID", "message")))
        db.SqlQueueing("DELETE FROM ErrLog")
        Assert.False(db.ExecuteNonQuerySC())
        Assert.Equal("ＤＢ更新エラー : ", db.ErrMsg)
    End Sub
End Class
