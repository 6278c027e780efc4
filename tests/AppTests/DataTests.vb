''' <summary>
''' Checks CData on both back ends. The SQLite tests cover a local file running Access-style SQL,
''' failures reported through AllDoneOK, and a missing file that is not created; the MySQL test
''' shows that a connection opens only on an existing database.
''' </summary>
Public Class DataTests
    <Fact>
    Sub LocalFileRunsAccessSqlAndReportsFailedCommands()
        Dim data As CData = FreshCopy("smsbox.tornetra")
        data.DatabaseCommand("delete from sentbox")
        AllDoneOK = True
        ' The # marks inside the quoted text stay, the doubled quote keeps the quoted state, and
        ' only the date literal's # marks become quotes.
        data.DatabaseCommand("Insert Into sentbox (smstxt,edate) Values ('it''s #1 #x#', #12/15/2026#)")
        Assert.True(AllDoneOK)
        Dim row As DataRow = data.QueryDatabase("SELECT * FROM sentbox").Rows(0)
        Assert.Equal("it's #1 #x#", row.Item("smstxt"))
        Assert.Equal("12/15/2026", row.Item("edate"))

        data.DatabaseCommand("Insert Into nosuchtable Values (1)")
        Assert.False(AllDoneOK)
    End Sub

    <Fact>
    Sub MissingLocalFileIsNotCreated()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        Assert.ThrowsAny(Of Exception)(Function() New CData(path))
        Assert.False(IO.File.Exists(path))
    End Sub

    <Fact>
    Sub MySqlConnectionOpensOnlyAnExistingDatabase()
        Assert.True(SetConnctiontomySql("ngmsystemdb"))
        Assert.Equal("meldeco", Scalar(New CData(), "select compdb from ngmmain where compcode = '2051977'"))
        Assert.False(SetConnctiontomySql("no_such_db"))
    End Sub
End Class
