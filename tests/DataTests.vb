Imports KVCalc
Imports Mono.Data.Sqlite

''' <summary>
''' These tests go through Class_access_bd against the SQLite file calculate_kv.mdb in the test
''' directory.
''' </summary>
Public Class DataTests
    <Fact>
    Public Sub ReadOnlyConnection_ReadsTablesAndRefusesWrites()
        Dim bd As New Class_access_bd()
        ' Before any connection exists, a query gives Nothing rather than throwing.
        Assert.Null(bd.read_on_zapros("select * from sredi"))
        Dim con = bd.connect_to_bd("vibor_klapana", True)
        Assert.NotNull(con)
        Dim table As DataTable = bd.read_on_zapros("select naimen from sredi where sostoyanie='Пар' order by naimen")
        Assert.Equal({"Насыщенный водяной пар", "Перегретый водяной пар"}, table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("naimen"))))
        Dim cmd = con.CreateCommand()
        cmd.CommandText = "update sredi set plotnost=2"
        ' The test requires this connection to refuse writes, so the update must throw.
        Assert.ThrowsAny(Of Exception)(CType(Sub() cmd.ExecuteNonQuery(), Action))
        bd.connect_close()
    End Sub

    <Fact>
    Public Sub WriteConnection_OnlyForKnownUser_CountsItsLogins()
        ' A fresh login on every run keeps the insert clear of rows left behind by earlier runs.
        Dim login As String = "user" & Guid.NewGuid().ToString("N")
        Dim bd As New Class_access_bd()
        ' Opening a connection first makes sure the database file exists before SQLite writes to
        ' it directly.
        Assert.NotNull(bd.connect_to_bd("vibor_klapana", True))
        Using setup As New SqliteConnection("Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "calculate_kv.mdb")
            setup.Open()
            ' The "?" placeholders bind by position, so the parameter names do not matter. The
            ' third column, the login count, starts at 0.
            Dim add As New SqliteCommand("insert into users_db values (?, ?, 0)", setup)
            add.Parameters.AddWithValue("@user_login", login)
            add.Parameters.AddWithValue("@user_pass", "secret")
            add.ExecuteNonQuery()
        End Using
        ' A wrong password or an unknown user gives Nothing.
        Assert.Null(bd.connect_to_bd("vibor_klapana", False, login, "wrong"))
        Assert.Null(bd.connect_to_bd("vibor_klapana", False, "nobody", "secret"))
        Assert.NotNull(bd.connect_to_bd("vibor_klapana", False, login, "secret"))
        Assert.NotNull(bd.connect_to_bd("vibor_klapana", False, login, "secret"))
        Dim table As DataTable = bd.read_on_zapros("select kolvo_obrasheniy from users_db where user_login='" & login & "'")
        ' Only the two successful logins are counted, which gives 2.
        Assert.Equal(2L, CLng(table.Rows(0)(0)))
        bd.connect_close()
    End Sub
End Class
