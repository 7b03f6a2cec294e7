' M_25_医薬品TableAdapter on its own connection setting, against the SQL Server stand-in (stubs/)
' started on a fresh database for each test.
Public Class TableAdapterTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds one instance per test, so each test gets a new file, which TdsServer finds
    ''' without tables and fills with the schema; every test starts on an empty drug master.
    ''' </summary>
    Private ReadOnly databaseFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".sqlite")
    ''' <summary>
    ''' Each test's server binds port 1433, which the previous test's Dispose released by stopping
    ''' its listener.
    ''' </summary>
    Private ReadOnly server As New TdsServer(1433, databaseFile)
    Private ReadOnly adapter As New M_25_医薬品TableAdapter()

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pools are cleared first so a later test does not reuse a pooled connection whose socket
        ' this server's Dispose closes. The file is deleted last, once Dispose has closed the
        ' SQLite connection that attached it.
        SqlConnection.ClearAllPools()
        server.Dispose()
        File.Delete(databaseFile)
    End Sub

    Private Sub InsertTwoDrugs()
        adapter.Insert("1234567890123", "アスピリン錠", "PTP", "100", "内", "製造A", "販売B")
        adapter.Insert("9999999999999", "ロキソニン錠", Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub ReadsTheDrugMaster()
        InsertTwoDrugs()
        Dim ds As New KPS_DBDataSet()
        Assert.Equal(2, adapter.Fill(ds.M_25_医薬品))
        Assert.Equal("販売B", ds.M_25_医薬品.FindByHOT13("1234567890123").販売会社)
        Assert.True(ds.M_25_医薬品.FindByHOT13("9999999999999").Is販売会社Null())
        Dim data = adapter.GetData()
        Assert.Equal(2, data.Count)
        Assert.Equal("PTP", data.FindByHOT13("1234567890123").包装形態)
        Assert.True(data.FindByHOT13("9999999999999").Is包装形態Null())
    End Sub

    <Fact>
    Public Sub SavesTheTableChanges()
        InsertTwoDrugs()
        Dim ds As New KPS_DBDataSet()
        Dim table = ds.M_25_医薬品
        adapter.Fill(table)
        table.AddM_25_医薬品Row("1111111111111", "新薬", Nothing, Nothing, Nothing, Nothing, Nothing)
        table.FindByHOT13("1234567890123").告示名称 = "アスピリン錠100"
        table.FindByHOT13("9999999999999").Delete()
        ' Three changes give three rows affected: one insert, one update of 告示名称 and one delete.
        ' After a successful Update the added row is Unchanged.
        Assert.Equal(3, adapter.Update(table))
        Assert.Equal(DataRowState.Unchanged, table.FindByHOT13("1111111111111").RowState)

        ' The single-row, row-array and whole-dataset overloads each save only the one change
        ' pending at that point.
        Assert.Equal(1, adapter.Update(table.AddM_25_医薬品Row("2222222222222", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)))
        table.FindByHOT13("1111111111111").区分 = "外"
        Assert.Equal(1, adapter.Update(New DataRow() {table.FindByHOT13("1111111111111")}))
        table.FindByHOT13("2222222222222").Delete()
        Assert.Equal(1, adapter.Update(ds))

        Dim saved = adapter.GetData()
        ' Two inserted plus two added, minus two deleted (9999999999999 and 2222222222222), leaves
        ' 1234567890123 and 1111111111111.
        Assert.Equal(2, saved.Count)
        Assert.Equal("アスピリン錠100", saved.FindByHOT13("1234567890123").告示名称)
        Assert.Equal("外", saved.FindByHOT13("1111111111111").区分)
    End Sub

    <Fact>
    Public Sub AddsOneDrug()
        Assert.Equal(1, adapter.Insert("1234567890123", "アスピリン錠", Nothing, Nothing, Nothing, Nothing, "販売B"))
        Dim row = adapter.GetData().FindByHOT13("1234567890123")
        Assert.Equal("販売B", row.販売会社)
        Assert.True(row.Is包装形態Null())
    End Sub

    <Fact>
    Public Sub ChangesOneDrugWhereTheOriginalValuesMatch()
        InsertTwoDrugs()
        ' Fourteen arguments: seven new values, then the seven original ones that must all match.
        ' This call also changes the key itself.
        Assert.Equal(1, adapter.Update("1234567890000", "アスピリン錠", "PTP", "100", "内", "製造A", "販売C", "1234567890123", "アスピリン錠", "PTP", "100", "内", "製造A", "販売B"))
        ' Key 1234567890000 now exists, but its stored 販売会社 is 販売C, not 販売B, so no row matches and
        ' 0 comes back.
        Assert.Equal(0, adapter.Update("1234567890001", "アスピリン錠", "PTP", "100", "内", "製造A", "販売D", "1234567890000", "アスピリン錠", "PTP", "100", "内", "製造A", "販売B"))
        ' Thirteen arguments: six new values from 告示名称 on, then HOT13 and the six originals. The
        ' Nothing originals match the null columns, so one row is updated.
        Assert.Equal(1, adapter.Update("ロキソニン錠60", Nothing, Nothing, Nothing, Nothing, Nothing, "9999999999999", "ロキソニン錠", Nothing, Nothing, Nothing, Nothing, Nothing))
        ' 告示名称 is now ロキソニン錠60, so the original ロキソニン錠 no longer matches.
        Assert.Equal(0, adapter.Update("ロキソニン錠", Nothing, Nothing, Nothing, Nothing, Nothing, "9999999999999", "ロキソニン錠", Nothing, Nothing, Nothing, Nothing, Nothing))
        Dim data = adapter.GetData()
        Assert.Null(data.FindByHOT13("1234567890123"))
        Assert.Equal("販売C", data.FindByHOT13("1234567890000").販売会社)
        Assert.Equal("ロキソニン錠60", data.FindByHOT13("9999999999999").告示名称)
    End Sub

    <Fact>
    Public Sub RemovesOneDrugWhereTheOriginalValuesMatch()
        InsertTwoDrugs()
        ' Only 販売会社 differs from the stored row, and that alone keeps the delete from matching.
        Assert.Equal(0, adapter.Delete("1234567890123", "アスピリン錠", "PTP", "100", "内", "製造A", "販売C"))
        Assert.Equal(1, adapter.Delete("1234567890123", "アスピリン錠", "PTP", "100", "内", "製造A", "販売B"))
        Assert.Equal(1, adapter.Delete("9999999999999", "ロキソニン錠", Nothing, Nothing, Nothing, Nothing, Nothing))
        Assert.Equal(0, adapter.GetData().Count)
    End Sub

    <Fact>
    Public Sub ADuplicateHot13OrATooLongValueGivesSqlException()
        InsertTwoDrugs()
        Assert.Throws(Of SqlException)(Function() adapter.Insert("1234567890123", "別の薬", Nothing, Nothing, Nothing, Nothing, Nothing))
        ' A three-character 区分 is over the column's length and is refused by the CHECK that
        ' TdsServer adds to each NVARCHAR column.
        Assert.Throws(Of SqlException)(Function() adapter.Insert("1111111111111", "新薬", Nothing, Nothing, "内服薬", Nothing, Nothing))
        Assert.Equal("アスピリン錠", adapter.GetData().FindByHOT13("1234567890123").告示名称)
    End Sub

    <Fact>
    Public Sub SavingARowChangedInTheDatabaseMeanwhileGivesDBConcurrencyException()
        InsertTwoDrugs()
        Dim table = adapter.GetData()
        ' This changes 告示名称 in the database after table was loaded, so table's original values no
        ' longer match the stored row.
        adapter.Update("別名", "PTP", "100", "内", "製造A", "販売B", "1234567890123", "アスピリン錠", "PTP", "100", "内", "製造A", "販売B")
        table.FindByHOT13("1234567890123").区分 = "外"
        ' The saved update matches no row, and the test expects DBConcurrencyException; 区分 stays 内
        ' in the database.
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(table))
        Assert.Equal("内", adapter.GetData().FindByHOT13("1234567890123").区分)
    End Sub

    <Fact>
    Public Sub ANullHot13GivesArgumentNullException()
        Assert.Throws(Of ArgumentNullException)("HOT13", Function() adapter.Insert(Nothing, "x", Nothing, Nothing, Nothing, Nothing, Nothing))
        Assert.Throws(Of ArgumentNullException)("HOT13", Function() adapter.Update(Nothing, "x", Nothing, Nothing, Nothing, Nothing, Nothing, "1", "x", Nothing, Nothing, Nothing, Nothing, Nothing))
        Assert.Throws(Of ArgumentNullException)("Original_HOT13", Function() adapter.Update("1", "x", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "x", Nothing, Nothing, Nothing, Nothing, Nothing))
        ' In the thirteen-argument overload the key argument is the one named HOT13, so a null
        ' there is reported under that name.
        Assert.Throws(Of ArgumentNullException)("HOT13", Function() adapter.Update("x", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "x", Nothing, Nothing, Nothing, Nothing, Nothing))
        Assert.Throws(Of ArgumentNullException)("Original_HOT13", Function() adapter.Delete(Nothing, "x", Nothing, Nothing, Nothing, Nothing, Nothing))
    End Sub

    <Fact>
    Public Sub FillAddsToTheRowsThereWhenClearBeforeFillIsOff()
        InsertTwoDrugs()
        Dim table = New KPS_DBDataSet().M_25_医薬品
        table.AddM_25_医薬品Row("1111111111111", "新薬", Nothing, Nothing, Nothing, Nothing, Nothing)
        adapter.ClearBeforeFill = False
        adapter.Fill(table)
        Assert.Equal(3, table.Count)
        adapter.ClearBeforeFill = True
        adapter.Fill(table)
        ' With ClearBeforeFill off, the local row stays and the two stored rows are added, 1 + 2 =
        ' 3. With it on, the table is emptied first, leaving 2.
        Assert.Equal(2, table.Count)
    End Sub
End Class
