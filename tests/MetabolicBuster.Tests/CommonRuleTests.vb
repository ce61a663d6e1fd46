''' <summary>Rules of basObrolinCommon that the entry checks of J2, J7 and J14 rest on, its string
''' replacement and the field states of basCommSetControlsProperties.</summary>
Public Class CommonRuleTests

    <Fact>
    Public Sub IsNumericTakesSignAndPeriodOnlyWhereAllowed()
        ' With the defaults, only digits pass. Surrounding spaces are ignored, and empty or blank
        ' input is not a number.
        Assert.True(gfunOplIsNumeric(" 173 "))
        Assert.False(gfunOplIsNumeric(""))
        Assert.False(gfunOplIsNumeric("   "))
        Assert.False(gfunOplIsNumeric("-5"))
        ' Going by these cases, the third argument admits a leading plus, the fourth a leading
        ' minus and the fifth a decimal point. A sign must lead and be followed by digits.
        Assert.True(gfunOplIsNumeric("-5", True, False, True))
        Assert.True(gfunOplIsNumeric("+5", True, True))
        Assert.False(gfunOplIsNumeric("5-", True, True, True))
        Assert.False(gfunOplIsNumeric("-", True, True, True))
        Assert.False(gfunOplIsNumeric("1.5"))
        Assert.True(gfunOplIsNumeric("1.5", True, False, False, True))
        ' A period needs digits on both sides and may appear only once.
        Assert.False(gfunOplIsNumeric(".5", True, False, False, True))
        Assert.False(gfunOplIsNumeric("1.", True, False, False, True))
        Assert.False(gfunOplIsNumeric("1.2.3", True, False, False, True))
        ' Full-width digits are refused even with the defaults.
        Assert.False(gfunOplIsNumeric("１２"))
    End Sub

    <Fact>
    Public Sub ChgLongKeepsItsBounds()
        Dim lngRet As Integer
        ' The value comes back through lngRet. The bounds are inclusive, so 10 passes with a
        ' maximum of 10. A fraction or a value too large for Integer gives RET_NUM_ERR.
        Assert.Equal(RETURN_NUM.RET_NUM_OK, gfunOplChgLong("-12", lngRet))
        Assert.Equal(-12, lngRet)
        Assert.Equal(RETURN_NUM.RET_NUM_MINERR, gfunOplChgLong("4", lngRet, 5, 10))
        Assert.Equal(RETURN_NUM.RET_NUM_MAXERR, gfunOplChgLong("11", lngRet, 5, 10))
        Assert.Equal(RETURN_NUM.RET_NUM_OK, gfunOplChgLong("10", lngRet, 5, 10))
        Assert.Equal(RETURN_NUM.RET_NUM_ERR, gfunOplChgLong("1.5", lngRet))
        Assert.Equal(RETURN_NUM.RET_NUM_ERR, gfunOplChgLong("99999999999", lngRet))
    End Sub

    <Fact>
    Public Sub LenMbcsCountsFullWidthAsTwo()
        ' Half-width characters count one and full-width two: A + あ + B = 1 + 2 + 1 = 4.
        ' Half-width katakana counts one.
        Assert.Equal(4, gfunlngLenMbcs("AあB"))
        Assert.Equal(12, gfunlngLenMbcs("メタボリック"))
        Assert.Equal(1, gfunlngLenMbcs("ｱ"))
    End Sub

    <Fact>
    Public Sub ReplacementsReachEveryKeywordMeant()
        Assert.Equal("a--b--c", gfunstrReplacementString("a<>b<>c", "<>", "--"))

        Dim strRet As String = ""
        ' Of the two non-overlapping "aa", only the first becomes "b" and the last is left.
        Assert.True(gfunOplReplaceLastLeave("aaaa", "aa", "b", strRet))
        Assert.Equal("baa", strRet)

        Assert.True(gfunOplReplaceSection("a,b,c,d", ",", "<->", strRet))
        Assert.Equal("a<->b<->c<->d", strRet)
        ' The optional start and end markers limit replacement to text between them, so the bare
        ' "a" in the middle stays.
        Assert.True(gfunOplReplaceSection("[[a]] a [[a]]", "a", "b", strRet, "[[", "]]"))
        Assert.Equal("[[b]] a [[b]]", strRet)
    End Sub

    <Fact>
    Public Sub GridMadeInvalidIsEnabledWhenValidAgain()
        Dim grid As Object = New DataGridView()
        gsubSetControlInvalid(grid)
        gsubSetControlValid(grid)
        ' Making the grid invalid and then valid must leave it enabled again.
        Assert.True(CType(grid, DataGridView).Enabled)
    End Sub

End Class
