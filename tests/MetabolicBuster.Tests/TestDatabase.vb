Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A new database made from the shipped schema.sql, placed where the shipped ini sends the
''' program, and a plain reader of what the program stored.
''' </summary>
Friend Module TestDatabase

    Public ReadOnly AppDir As String = IO.Path.GetDirectoryName(GetType(basMain).Assembly.Location)
    Public ReadOnly DbFile As String = IO.Path.Combine(FileIO.SpecialDirectories.CurrentUserApplicationData, "MetabolicBuster.db")

    Public Function NewDatabase() As String
        gsubCommCloseDatabase()
        gstrMode = "0"
        IO.File.Delete(DbFile)
        SqliteConnection.CreateFile(DbFile)
        Using cn As New SqliteConnection("Data Source=" & DbFile)
            cn.Open()
            Using cmd As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDir, "schema.sql")), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return DbFile
    End Function

    ''' <summary>A new database, opened the way the program's start opens it.</summary>
    Public Sub OpenNewDatabase()
        NewDatabase()
        gstrAppPath = AppDir
        Assert.True(bolfunIniRead())
        gsubCommOpenDatabase()
        Assert.True(gfunbleCommIsOpenDatabase())
    End Sub

    ''' <summary>Basic information of ID 1 stored through the program's own class.</summary>
    Public Sub StoreKihon(ByVal strName As String, ByVal strPasswd As String)
        Dim kihon As New clsTblKihonJyohou With {.Connection = gfundbCommGetDatabase(), .ID = 1, .Namae = strName, _
                                                .Seibetu = "男性", .Shintyou = "170", .Passwd = strPasswd, .Age = "40"}
        Assert.True(kihon.ExecuteUpdate())
        gstrName = strName : gstrSex = "男性" : gstrShintyou = "170" : gstrAge = "40" : gstrPasswd = strPasswd
    End Sub

    ''' <summary>A log row stored through the program's own class.</summary>
    Public Sub StoreLog(ByVal strHiduke As String, ByVal sngWeight As Single, Optional ByVal strComment As String = "")
        Dim row As New clsTblMydata With {.Connection = gfundbCommGetDatabase(), .Hiduke = strHiduke, .Taijyuu = sngWeight, _
                                          .Ketuatu_ue = 130, .Ketuatu_sita = 80, .Nikki_Comment = strComment}
        Assert.True(row.ExecuteInsert())
    End Sub

    ''' <summary>The main window, shown.</summary>
    Public Function OpenMain() As frmMain
        Dim frm As New frmMain()
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Each row of the query as its columns joined by |.</summary>
    Public Function Rows(ByVal strSql As String) As List(Of String)
        Dim lst As New List(Of String)
        Using cn As New SqliteConnection("Data Source=" & DbFile)
            cn.Open()
            Using cmd As New SqliteCommand(strSql, cn), sdr As SqliteDataReader = cmd.ExecuteReader()
                While sdr.Read()
                    Dim cols(sdr.FieldCount - 1) As String
                    For i As Integer = 0 To sdr.FieldCount - 1
                        cols(i) = Convert.ToString(sdr.GetValue(i), Globalization.CultureInfo.InvariantCulture)
                    Next
                    lst.Add(String.Join("|", cols))
                End While
            End Using
        End Using
        Return lst
    End Function

End Module
