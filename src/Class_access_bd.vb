''' <summary>
''' Opens an OLE DB connection to a local Access database file, checks user credentials when a
''' writable connection is requested, and runs text queries into DataTables. connect_to_bd keeps the
''' opened connection in the field con. read_on_zapros and connect_close both work on that field, so
''' connect_to_bd must succeed before either of them is called.
''' </summary>
Public Class Class_access_bd
    Private Const pass As String = "YOUR_DB_PASSWORD"
    Dim con As System.Data.OleDb.OleDbConnection
    Private Const provider2 As String = "Microsoft.Jet.OLEDB.4.0"
    Private Const provider1 As String = "Microsoft.ACE.OLEDB.12.0"
    Public status As String = ""
    Public description As String
    Public valuta As String
    Public ed_izm As String
    Public srok_post As String
    Public tip_resursa As String
    Public hyperlink As String
    Public supplier As String
    Public tarif As Double
    Public ur_skidka As Double
    Public ed_tarif As Integer
    Public min_part As Integer
    Public data_price As Date
    Public read_good As Boolean = False

    Public Function connect_to_bd(ByVal tip_BD As String, ByVal for_read_only As Boolean, Optional ByVal user_name As String = "", Optional ByVal user_password As String = "") As System.Data.OleDb.OleDbConnection
        Dim con_str As String
        Dim puth As String
        Dim errors = 0
        puth = ""
        ' Only the "vibor_klapana" type maps to a file. Any other value leaves the path empty.
        Select Case tip_BD
            Case "vibor_klapana"
                puth = System.AppDomain.CurrentDomain.BaseDirectory + "calculate_kv.mdb"
        End Select

        ' Read-only connections open with mode=read. Otherwise the mode is read-write with Share
        ' Deny None, so other processes can open the file at the same time.
        If for_read_only = True Then
            con_str = "provider=" & provider1 & "; data source=" & puth & ";Persist Security Info=false;User ID=admin;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; mode=read"
        Else
            con_str = "provider=" & provider1 & "; data source=" & puth & ";Persist Security Info=false;User ID=admin;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; mode=readwrite | Share Deny None"
        End If

        con = New System.Data.OleDb.OleDbConnection(con_str)
        ' From here on, any error jumps to err, which retries once with the Jet 4.0 provider after
        ' the ACE 12.0 attempt fails.
        On Error GoTo err
        con.Open()

        GoTo have_con

err:
        If for_read_only = True Then
            con_str = "provider=" & provider2 & "; data source=" & puth & ";Persist Security Info=false;User ID=admin;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; mode=read"
        Else
            con_str = "provider=" & provider2 & "; data source=" & puth & "; Persist Security Info=false;User ID=admin;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; mode=readwrite | Share Deny None"
        End If

        ' The first failure (errors=1) rebuilds con with provider2, and Resume re-runs the
        ' statement that failed. A second failure (errors=2) shows a message and returns Nothing.
        errors = errors + 1
        If (errors < 2) Then
            Err.Clear()
            con.Close()
            con = New System.Data.OleDb.OleDbConnection(con_str)
            Resume
        End If

        MsgBox("Ошибка подключения к БД.")
        connect_to_bd = Nothing
        Exit Function

have_con:
        ' A writable connection requires a matching users_db row. Read-only connections skip this
        ' check. The error handler is still active here, so a failing query also jumps to err.
        If for_read_only = False Then
            Dim kolvo_str As Integer
            kolvo_str = 0
            Dim com_select As System.Data.OleDb.OleDbCommand = con.CreateCommand()
            com_select.CommandText = "SELECT * from users_db where user_login=? and user_pass=?"
            com_select.Parameters.AddWithValue("@user_login", user_name)
            com_select.Parameters.AddWithValue("@user_pass", user_password)


            Dim reader As System.Data.OleDb.OleDbDataReader = com_select.ExecuteReader()


            ' Rows are counted only to test whether any match, so one or several matching rows
            ' both count as a login.
            While reader.Read()
                kolvo_str = kolvo_str + 1
            End While
            reader.Close()

            If kolvo_str > 0 Then
                ' Each successful writable login increments kolvo_obrasheniy on every row that
                ' matches the login and password.
                Dim zapros_vstavka As String = "update users_db set kolvo_obrasheniy=kolvo_obrasheniy+1 where user_login=? and user_pass=?"
                Dim com_update As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand
                com_update.Connection = con
                com_update.CommandText = zapros_vstavka
                com_update.Parameters.AddWithValue("@user_login", user_name)
                com_update.Parameters.AddWithValue("@user_pass", user_password)
                com_update.ExecuteNonQuery()
                com_update = Nothing
            Else
                ' When no row matches, the caller gets Nothing instead of the connection.
                connect_to_bd = Nothing
                Exit Function
            End If
        End If

        connect_to_bd = con
    End Function
    Public Sub connect_close()
        ' Needs a prior successful connect_to_bd. After con is cleared, read_on_zapros returns
        ' Nothing until the next connect.
        con.Close()
        con = Nothing
    End Sub
    Public Function read_on_zapros(ByVal zapros As String) As DataTable
        On Error GoTo err
        If IsNothing(con) Then
            read_on_zapros = Nothing
            Exit Function
        End If

        ' zapros is run exactly as given, with no parameters.
        Dim cmd As New System.Data.OleDb.OleDbCommand(zapros, con)
        cmd.CommandType = CommandType.Text
        Dim da As New System.Data.OleDb.OleDbDataAdapter(cmd)
        Dim dtbl As New DataTable()

        da.Fill(dtbl)
        read_on_zapros = dtbl
        da = Nothing

' Execution also reaches this label after a successful Fill. In that case Err.Number is 0, so the
' filled table is returned.
err:    If Err.Number > 0 Then
            MsgBox(Err.Description)
            read_on_zapros = Nothing
            Exit Function
        End If
    End Function
End Class
