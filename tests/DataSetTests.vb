''' <summary>
''' Checks the typed drug-master dataset with no database behind it: building rows, finding them by
''' HOT13, null handling, the table's constraint checks, row-change events, Clone, and round trips
''' through XML with schema, XmlSerializer and BinaryFormatter. TwoDrugs builds a fresh two-row
''' dataset for each test that needs one: one row has every column filled and one has all optional
''' columns null. AssertTwoDrugs is the shared check that a round-tripped copy kept both kinds of
''' field. Each test makes its own dataset, so no state passes between tests.
''' </summary>
Public Class DataSetTests

    Private Shared Function TwoDrugs() As KPS_DBDataSet
        Dim ds As New KPS_DBDataSet()
        ds.M_25_医薬品.AddM_25_医薬品Row("1234567890123", "アスピリン錠", "PTP", "100", "内", "製造A", "販売B")
        ds.M_25_医薬品.AddM_25_医薬品Row("9999999999999", "ロキソニン錠", Nothing, Nothing, Nothing, Nothing, Nothing)
        Return ds
    End Function

    ''' <summary>
    ''' IsType requires the exact typed class, so a copy that came back as a plain DataSet fails
    ''' here before any typed column is read.
    ''' </summary>
    Private Shared Sub AssertTwoDrugs(ds As DataSet)
        Dim copy = Assert.IsType(Of KPS_DBDataSet)(ds)
        Assert.Equal(2, copy.M_25_医薬品.Count)
        Assert.Equal("販売B", copy.M_25_医薬品.FindByHOT13("1234567890123").販売会社)
        Assert.True(copy.M_25_医薬品.FindByHOT13("9999999999999").Is包装形態Null())
    End Sub

    <Fact>
    Public Sub KeepsTheDrugMasterInMemory()
        Dim table = New KPS_DBDataSet().M_25_医薬品
        table.AddM_25_医薬品Row("1234567890123", "アスピリン錠", "PTP", "100", "内", "製造A", "販売B")
        Dim row = table.NewM_25_医薬品Row()
        row.HOT13 = "9999999999999"
        row.告示名称 = "ロキソニン錠"
        table.AddM_25_医薬品Row(row)

        Dim found = table.FindByHOT13("1234567890123")
        Assert.Equal("アスピリン錠", found.告示名称)
        Assert.Equal("100", found.包装単位数)
        ' row was added with only HOT13 and 告示名称 set, so its other columns read as null.
        Assert.True(row.Is包装形態Null())
        found.Set製造会社Null()
        Assert.True(found.Is製造会社Null())
        table.RemoveM_25_医薬品Row(row)
        Assert.Null(table.FindByHOT13("9999999999999"))
        Assert.Equal(1, table.Count)
    End Sub

    <Fact>
    Public Sub ReadingANullFieldThrowsStrongTypingException()
        Dim row = New KPS_DBDataSet().M_25_医薬品.AddM_25_医薬品Row("1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        ' The typed property throws on a null field instead of returning Nothing, so Is販売会社Null is
        ' the way to test first.
        Assert.Throws(Of StrongTypingException)(Function() row.販売会社)
    End Sub

    <Fact>
    Public Sub RowsAreCheckedAgainstTheTableRules()
        Dim table = TwoDrugs().M_25_医薬品
        Assert.Throws(Of NoNullAllowedException)(Sub() table.AddM_25_医薬品Row(Nothing, "x", Nothing, Nothing, Nothing, Nothing, Nothing))
        Assert.Throws(Of ConstraintException)(Sub() table.AddM_25_医薬品Row("1234567890123", "x", Nothing, Nothing, Nothing, Nothing, Nothing))
        ' Fourteen characters is over the 13 that HOT13Column.MaxLength allows.
        Assert.Throws(Of ArgumentException)(Sub() table.AddM_25_医薬品Row("12345678901234", "x", Nothing, Nothing, Nothing, Nothing, Nothing))
        Assert.Throws(Of ArgumentException)(Sub() table.FindByHOT13("1234567890123").区分 = "内服薬")
        Assert.Throws(Of ArgumentException)(Sub() table.FindByHOT13("1234567890123").告示名称 = New String("x"c, 121))
        ' None of the rejected rows or values was kept: the table still holds only the two fixture
        ' rows.
        Assert.Equal(2, table.Count)
    End Sub

    <Fact>
    Public Sub RowEventsHandTheTypedRowAndItsAction()
        Dim table = New KPS_DBDataSet().M_25_医薬品
        Dim seen As New List(Of KPS_DBDataSet.M_25_医薬品RowChangeEvent)
        AddHandler table.M_25_医薬品RowChanged, Sub(sender, e) seen.Add(e)
        AddHandler table.M_25_医薬品RowDeleted, Sub(sender, e) seen.Add(e)
        Dim row = table.AddM_25_医薬品Row("1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        row.告示名称 = "x"
        table.RemoveM_25_医薬品Row(row)
        ' RemoveM_25_医薬品Row raises RowDeleted with action Delete, and each event carries the same
        ' typed row object that was added.
        Assert.Equal(New DataRowAction() {DataRowAction.Add, DataRowAction.Change, DataRowAction.Delete}, seen.Select(Function(e) e.Action).ToArray())
        Assert.All(seen, Sub(e) Assert.Same(row, e.Row))
    End Sub

    <Fact>
    Public Sub CloneGivesTheTypedSchemaWithoutRows()
        Dim copy = Assert.IsType(Of KPS_DBDataSet)(TwoDrugs().Clone())
        Assert.Equal(0, copy.M_25_医薬品.Count)
        Assert.Equal(13, copy.M_25_医薬品.HOT13Column.MaxLength)
        copy.M_25_医薬品.AddM_25_医薬品Row("1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Assert.Same(copy.M_25_医薬品, copy.Tables("M_25_医薬品"))
    End Sub

    <Fact>
    Public Sub GoesThroughXmlWithItsSchema()
        Dim text As New StringWriter()
        ' WriteSchema puts the table definition into the XML ahead of the rows, and ReadXml into
        ' an empty typed dataset reads both back.
        TwoDrugs().WriteXml(text, XmlWriteMode.WriteSchema)
        Dim copy As New KPS_DBDataSet()
        copy.ReadXml(New StringReader(text.ToString()))
        AssertTwoDrugs(copy)
    End Sub

    <Fact>
    Public Sub GoesThroughXmlSerializer()
        Dim serializer As New XmlSerializer(GetType(KPS_DBDataSet))
        Dim text As New StringWriter()
        serializer.Serialize(text, TwoDrugs())
        AssertTwoDrugs(serializer.Deserialize(New StringReader(text.ToString())))
    End Sub

    <Fact>
    Public Sub GoesThroughBinaryFormatter()
        Dim stream As New MemoryStream()
        Dim formatter As New BinaryFormatter()
        formatter.Serialize(stream, TwoDrugs())
        stream.Position = 0
        AssertTwoDrugs(formatter.Deserialize(stream))
    End Sub
End Class
