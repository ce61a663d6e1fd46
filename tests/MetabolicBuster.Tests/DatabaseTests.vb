''' <summary>The database layer under J1, J2, J5–J8, J10: the table classes on a database made from the shipped schema.</summary>
Public Class DatabaseTests

    <Fact>
    Public Sub BasicInformationIsReadAndUpdated()
        OpenNewDatabase()
        ' A new database already holds row ID 1 with empty fields, so the select succeeds and
        ' Namae reads as empty.
        Dim kihon As New clsTblKihonJyohou With {.Connection = gfundbCommGetDatabase(), .ID = 1}
        Assert.True(kihon.ExecuteSelect(True))
        Assert.Equal("", kihon.Namae)

        ' The apostrophe checks that the name survives the generated SQL on update and on
        ' read-back.
        kihon.Namae = "O'Brien" : kihon.Seibetu = "女性" : kihon.Shintyou = "158.5" : kihon.Passwd = "pw" : kihon.Age = "52"
        Assert.True(kihon.ExecuteUpdate())
        kihon.KikanFrom = "2026/01/01" : kihon.KikanTo = "2026/02/01" : kihon.MokuhyoWeight = 2.5
        ' ExecuteUpdate writes the personal fields and ExecuteUpdate2 writes the period and target
        ' weight. Both are needed for the read-back below to match.
        Assert.True(kihon.ExecuteUpdate2())

        Dim readBack As New clsTblKihonJyohou With {.Connection = gfundbCommGetDatabase(), .ID = 1}
        Assert.True(readBack.ExecuteSelect(True))
        ' MokuhyoWeight is numeric, so it is compared through CStr.
        Assert.Equal({"O'Brien", "女性", "158.5", "pw", "52", "2026/01/01", "2026/02/01", "2.5"}, _
                     {readBack.Namae, readBack.Seibetu, readBack.Shintyou, readBack.Passwd, readBack.Age, readBack.KikanFrom, readBack.KikanTo, CStr(readBack.MokuhyoWeight)})
    End Sub

    <Fact>
    Public Sub PeriodIsSavedByItsOwnUpdateAndANewRowIsInserted()
        OpenNewDatabase()
        StoreKihon("太郎", "pw")
        Using dlg As New Dialogs()
            Dim kihon As New clsTblKihonJyohou With {.Connection = gfundbCommGetDatabase(), .ID = 1, _
                                                    .KikanFrom = "2026/01/01", .KikanTo = "2026/02/01", .MokuhyoWeight = 2.5}
            ' With C_Sql_Update this saves only the period and target weight. The expected first
            ' row shows the fields written by StoreKihon left as they were.
            Assert.True(kihon.funbleUpdateData2(clsCommTblDB.C_Sql_Update))
            Dim newRow As New clsTblKihonJyohou With {.Connection = gfundbCommGetDatabase(), .ID = 2, .Namae = "花子", _
                                                     .Seibetu = "女性", .Shintyou = "160", .Passwd = "", .Age = "30"}
            Assert.True(newRow.ExecuteInsert())
            ' Statement failures are reported by message box, so no messages means every statement
            ' here succeeded.
            Assert.Empty(dlg.Messages)
        End Using
        ' The inserted row's unset period columns read back as empty.
        Assert.Equal({"1|太郎|男性|170|pw|40|2026/01/01|2026/02/01|2.5", "2|花子|女性|160||30|||"}, _
                     Rows("SELECT * FROM t_metabolic1 ORDER BY ID"))
    End Sub

    <Fact>
    Public Sub OneLogRowIsUpdatedOrDeletedAlone()
        OpenNewDatabase()
        StoreLog("2026/01/01", 70)
        StoreLog("2026/01/02", 71)
        Using dlg As New Dialogs()
            Dim row As New clsTblMydata With {.Connection = gfundbCommGetDatabase(), .MyDataID = 1}
            Assert.True(row.ExecuteSelect(True))
            row.Taijyuu = 69.5
            Assert.True(row.ExecuteUpdate())
            Assert.Equal({"1|2026/01/01|69.5", "2|2026/01/02|71"}, Rows("SELECT MyDataID, Hiduke, Taijyuu FROM t_metabolic2"))
            row.MyDataID = 2
            ' Mode 3 removes only the row whose MyDataID is now set, 2, and leaves row 1.
            Assert.True(row.funbleUpdateData(3))
            Assert.Empty(dlg.Messages)
        End Using
        Assert.Equal({"1|2026/01/01|69.5"}, Rows("SELECT MyDataID, Hiduke, Taijyuu FROM t_metabolic2"))
    End Sub

    <Fact>
    Public Sub CodeIsIssuedInTurnAndHandedBack()
        OpenNewDatabase()
        ' The new database has no code-issuing table, so the test creates one.
        Rows("CREATE TABLE CodeSaiban (FieldName TEXT, FieldKbn INTEGER, FieldLength INTEGER, FieldCode TEXT, FieldCodeSeq INTEGER)")
        ' With FieldKbn 1 and code "5", each ExecuteCodeSaiban issues the next number into
        ' FieldCode: 6, then 7.
        Dim saiban As New clsTblS_CodeSaiban With {.Connection = gfundbCommGetDatabase(), .FieldName = "MyDataID", .FieldKbn = 1, .FieldCode = "5", .FieldCodeSeq = 5}
        Assert.True(saiban.ExecuteInsert())
        Assert.True(saiban.ExecuteCodeSaiban())
        Assert.True(saiban.ExecuteCodeSaiban())
        Assert.Equal("7", saiban.FieldCode)
        ' Cancelling hands the last code back, so the stored code and sequence both end at 6.
        Assert.True(saiban.ExecuteCodeSaibanCancel())
        Assert.Equal({"MyDataID|1|0|6|6"}, Rows("SELECT * FROM CodeSaiban"))

        ' With FieldKbn 0 and length 5, the code keeps its zero-padded width: 00041 becomes 00042.
        ' Cancelling restores 00041, while the sequence column stays at 6.
        saiban.FieldKbn = 0 : saiban.FieldLength = 5 : saiban.FieldCode = "00041"
        Assert.True(saiban.ExecuteUpdate())
        Assert.True(saiban.ExecuteCodeSaiban())
        Assert.Equal("00042", saiban.FieldCode)
        Assert.True(saiban.ExecuteCodeSaibanCancel())
        Assert.Equal({"MyDataID|0|5|00041|6"}, Rows("SELECT * FROM CodeSaiban"))
    End Sub

    <Fact>
    Public Sub LogRowsAreReplacedAndReadBackInDateOrder()
        OpenNewDatabase()
        StoreLog("2025/12/31", 80)
        Dim mydata As New clsTblMydata With {.Connection = gfundbCommGetDatabase()}
        For Each strHiduke As String In {"2026/01/03", "2026/01/01", "2026/01/02"}
            mydata.objTblMydata.Add(New clsTblMydata With {.Hiduke = strHiduke, .Taijyuu = 70.5, .Nikki_Comment = "日記" & strHiduke})
        Next
        ' Mode 2 replaces the stored rows with the collection: the 2025/12/31 row is absent on
        ' read-back, and the three rows come back sorted by date even though they were added out
        ' of order.
        Assert.True(mydata.funbleUpdateData(2))

        Dim readBack As New clsTblMydata With {.Connection = gfundbCommGetDatabase()}
        Assert.True(readBack.funGetDataset())
        Assert.Equal({"2026/01/01", "2026/01/02", "2026/01/03"}, readBack.objTblMydata.Cast(Of clsTblMydata).Select(Function(r) r.Hiduke))
        ' Taijyuu is a Single, hence the expected value 70.5F.
        Assert.Equal(70.5F, readBack.objTblMydata.Cast(Of clsTblMydata).First().Taijyuu)
        Assert.Equal("日記2026/01/01", readBack.objTblMydata.Cast(Of clsTblMydata).First().Nikki_Comment)
    End Sub

    <Fact>
    Public Sub PeriodKeepsTheRowsFromTheFirstToTheLastDay()
        OpenNewDatabase()
        For Each strHiduke As String In {"2026/01/21", "2026/01/05", "2026/01/10", "2026/01/20"}
            StoreLog(strHiduke, 70)
        Next
        Dim mydata As New clsTblMydata With {.Connection = gfundbCommGetDatabase()}
        ' Both end dates are included and the dates outside the period are left out. Rows come
        ' back in date order although they were stored out of order.
        Assert.True(mydata.funGetDatasetFromTo("2026/01/10", "2026/01/20"))
        Assert.Equal({"2026/01/10", "2026/01/20"}, mydata.objTblMydata.Cast(Of clsTblMydata).Select(Function(r) r.Hiduke))
    End Sub

    <Fact>
    Public Sub FailingStatementIsReportedAndReturnsFalse()
        OpenNewDatabase()
        ' The row ID 1 is there already.
        Dim kihon As New clsTblKihonJyohou With {.Connection = gfundbCommGetDatabase(), .ID = 1}
        Using dlg As New Dialogs()
            ' The duplicate key makes the insert fail. The method reports a system error by
            ' message box and returns False instead of throwing.
            Assert.False(kihon.ExecuteInsert())
            Assert.Contains(dlg.Messages, Function(m) m.StartsWith("システムエラーが発生しました。"))
        End Using
    End Sub

    <Fact>
    Public Sub OpeningAgainLeavesAWorkingConnection()
        OpenNewDatabase()
        Dim mydata As New clsTblMydata With {.Connection = gfundbCommGetDatabase()}
        ' Opening again while a connection is open must leave one that an object created earlier
        ' can still query.
        gsubCommOpenDatabase()
        Assert.True(gfunbleCommIsOpenDatabase())
        Assert.True(mydata.funGetDataset())
    End Sub

End Class
