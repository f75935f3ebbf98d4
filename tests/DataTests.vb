Imports DALNOREL

''' <summary>The program's own data modules against the SQL Server stand-in.</summary>
Public Class DataTests
    Public Sub New()
        Assert.True(Login())
    End Sub

    <Fact>
    Public Sub ReadDataSetReturnsTheRowsWithTypedColumns()
        Dim id = Guid.NewGuid
        ExecParams("INSERT INTO CURRENCY (CURRENCYID, CURRENCY, EXCHANGE, UPDATETIME, CONTINUED) VALUES (@p0, 'JPY', 170.5, '3/1/2024', 1)", id.ToString)
        Dim ds = ReadDataSet("SELECT CURRENCYID, EXCHANGE, UPDATETIME, CONTINUED FROM CURRENCY WHERE CURRENCY = 'jpy'")
        Dim r = ds.Tables(0).Rows(0)
        Assert.Equal(id, r("CURRENCYID"))
        Assert.Equal(170.5, CDbl(r("EXCHANGE")))
        Assert.Equal(New Date(2024, 3, 1), r("UPDATETIME"))
        Assert.Equal(True, r("CONTINUED"))
        Assert.Equal(0, ReadDataSet("SELECT * FROM CURRENCY WHERE CURRENCY = 'XXX'").Tables(0).Rows.Count)
        Assert.ThrowsAny(Of Exception)(Sub() ReadDataSet("SELECT nocolumn FROM CURRENCY"))
    End Sub

    <Fact>
    Public Sub OptionValuesFallBackToTheCallersDefault()
        Assert.Equal("900000", getOptionValue("frmthongbao", "OB", "time-thongbao", "time-thongbao", "C"))
        Assert.Equal("N", getOptionValue("frmnosuch", "OB", "none", "none", "N"))
    End Sub

    <Fact>
    Public Sub RightsComeFromTheUsersRows()
        Assert.True(UserRightForm.UserRight("frmListShipper", "Add"))
        Assert.False(UserRightForm.UserRight("frmNoSuchForm", "Add"))
        ExecParams("UPDATE UserRightForm SET URDelete = 0 WHERE Usr = 'dbo' AND FormId = 'frmGiayUyQuyen'")
        objUserRightForm = New clsUserRightForm
        Assert.False(UserRightForm.UserRight("frmgiayuyquyen", "Delete"))
        Assert.True(UserRightForm.UserRight("frmgiayuyquyen", "Edit"))
    End Sub

    <Fact>
    Public Sub CreateObjectsReadsTheDepartmentOrGivesADot()
        CreateObjects()
        Assert.Equal("Management", gDepartment)
        strUserId = "nobody"
        Try
            CreateObjects()
            Assert.Equal(".", gDepartment)
        Finally
            strUserId = "dbo"
        End Try
    End Sub

    <Fact>
    Public Sub AmountsAreSpelledInVietnameseAndEnglish()
        Assert.Equal("Không đồng", Convert.VNumberToWord(0, "VND"))
        Assert.Equal("Một triệu hai trăm năm mươi nghìn đồng", Convert.VNumberToWord(1250000, "VND"))
        Assert.Equal("Hai nghìn không trăm lẻ năm đô la Mỹ và năm mươi xu", Convert.VNumberToWord(2005.5, "USD"))
        Assert.Equal("Zero US dollars", Convert.ENumberToWord(0, "USD"))
        Assert.Equal("Three million forty thousand five Vietnam dong", Convert.ENumberToWord(3040005, "VND"))
        Assert.Equal("One thousand two hundred fifty US dollars and fifty cents", Convert.ENumberToWord(1250.5, "USD"))
    End Sub

    <Fact>
    Public Sub ExchangeRateIsTheLatestOnOrBeforeTheDate()
        ExecParams("INSERT INTO CURRENCY (currency, exchange, updatetime) VALUES ('EUR', 26000, '1/10/2024')")
        ExecParams("INSERT INTO CURRENCY (currency, exchange, updatetime) VALUES ('EUR', 27000, '2/10/2024')")
        Assert.Equal(26000.0, tigia("EUR", "1/20/2024"))
        Assert.Equal(27000.0, tigia("EUR", ""))
        Assert.Equal(1.0, tigia("VND", "1/20/2024"))
    End Sub
End Class
