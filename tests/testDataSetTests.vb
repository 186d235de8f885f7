Imports System.Data
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Schema
Imports System.Xml.Serialization

' One test for each job of testDataSet, then the tables' own checks.
Public Class testDataSetTests

    ''' <summary>
    ''' Builds the shared sample: apple gets red then green, and pear gets yellow. The vals keys run
    ''' -1, -2, -3 in that order, so yellow is the row that AssertFilled finds by key -3.
    ''' </summary>
    Private Shared Function Filled() As testDataSet
        Dim data As New testDataSet()
        Dim apple As testDataSet.itemsRow = data.items.AdditemsRow("apple")
        data.vals.AddvalsRow("red", apple)
        data.vals.AddvalsRow("green", apple)
        data.vals.AddvalsRow("yellow", data.items.AdditemsRow("pear"))
        Return data
    End Function

    ''' <summary>
    ''' Checks any copy made from Filled, whether by XML, serializer or Copy. It expects apple's
    ''' values in the order red, green, and expects key -3 to still lead to pear through the
    ''' relation.
    ''' </summary>
    Private Shared Sub AssertFilled(data As testDataSet)
        Assert.Equal(2, data.items.Count)
        Assert.Equal({"red", "green"}, data.items.FindByitm("apple").GetvalsRows().Select(Function(v) v.val))
        Assert.Equal("pear", data.vals.FindByky(-3).itemsRow.itm)
    End Sub

    <Fact>
    Public Sub CreateBuildsTablesKeysAndRelation()
        Dim data As New testDataSet()
        ' The typed table properties must be the very objects held in Tables under the names
        ' "items" and "vals", not separate tables.
        Assert.Same(data.Tables("items"), data.items)
        Assert.Same(data.Tables("vals"), data.vals)
        Assert.Equal({data.items.itmColumn}, data.items.PrimaryKey)
        Assert.Equal({data.vals.kyColumn}, data.vals.PrimaryKey)
        ' This 255-character limit is what makes the 256-character item in
        ' TablesRefuseWhatTheirColumnsForbid fail.
        Assert.Equal(255, data.items.itmColumn.MaxLength)
        Dim relation As DataRelation = data.Relations("itemsvals")
        Assert.Same(data.items.itmColumn, relation.ParentColumns.Single())
        Assert.Same(data.vals.itmColumn, relation.ChildColumns.Single())
        ' The relation is expected to carry no foreign-key constraint. That fits a vals row being
        ' added with no item at all, as green is in ValuesAreNumberedAndFound.
        Assert.Null(relation.ChildKeyConstraint)
    End Sub

    <Fact>
    Public Sub ItemsAreAddedAndFound()
        Dim data As New testDataSet()
        data.items.AdditemsRow("apple")
        ' Both ways of adding are covered: by value, and by first taking a new typed row, filling
        ' it, then adding it.
        Dim pear As testDataSet.itemsRow = data.items.NewitemsRow()
        pear.itm = "pear"
        data.items.AdditemsRow(pear)
        Assert.Same(pear, data.items.FindByitm("pear"))
        Assert.Null(data.items.FindByitm("plum"))
        Assert.Equal(2, data.items.Count)
        ' Rows keep insertion order, so apple, added first, is at index 0.
        Assert.Equal("apple", data.items(0).itm)
    End Sub

    <Fact>
    Public Sub ValuesAreNumberedAndFound()
        Dim data As New testDataSet()
        Dim apple As testDataSet.itemsRow = data.items.AdditemsRow("apple")
        Dim red As testDataSet.valsRow = data.vals.AddvalsRow("red", apple)
        Dim green As testDataSet.valsRow = data.vals.NewvalsRow()
        green.val = "green"
        data.vals.AddvalsRow(green)
        ' ky is filled in automatically and counts down from -1: red, added first, gets -1, and
        ' green gets -2.
        Assert.Equal(-1, red.ky)
        ' Passing the parent row to AddvalsRow copies the parent's key into itm. Green was added
        ' without a parent, so its itm stays null.
        Assert.Equal("apple", red.itm)
        Assert.Equal(-2, green.ky)
        Assert.True(green.IsitmNull())
        Assert.Same(green, data.vals.FindByky(-2))
        Assert.False(red.IsvalNull())
        red.SetvalNull()
        Assert.True(red.IsvalNull())
    End Sub

    <Fact>
    Public Sub ItemLeadsToValuesAndBack()
        Dim data As testDataSet = Filled()
        Dim apple As testDataSet.itemsRow = data.items.FindByitm("apple")
        Dim pear As testDataSet.itemsRow = data.items.FindByitm("pear")
        Dim red As testDataSet.valsRow = apple.GetvalsRows()(0)
        Assert.Same(apple, red.itemsRow)
        ' Assigning itemsRow moves the row to another parent by rewriting itm. Red then leaves
        ' apple's children and joins pear's. Pear's list is sorted before comparing because its
        ' order is not what is under test.
        red.itemsRow = pear
        Assert.Equal("pear", red.itm)
        Assert.Equal({"green"}, apple.GetvalsRows().Select(Function(v) v.val))
        Assert.Equal({"red", "yellow"}, pear.GetvalsRows().Select(Function(v) v.val).OrderBy(Function(v) v))
    End Sub

    <Fact>
    Public Sub RemovingRowsRaisesTypedEvents()
        Dim data As New testDataSet()
        Dim apple As testDataSet.itemsRow = Nothing
        Dim red As testDataSet.valsRow = Nothing
        Dim seen As New List(Of String)
        ' Each typed event records table, event and action. The Deleted handlers compare row
        ' identity instead of reading a column, since a removed row's values can no longer be read
        ' there.
        AddHandler data.items.itemsRowChanging, Sub(s, e) seen.Add("items Changing " & e.Action.ToString() & " " & e.Row.itm)
        AddHandler data.items.itemsRowChanged, Sub(s, e) seen.Add("items Changed " & e.Action.ToString() & " " & e.Row.itm)
        AddHandler data.items.itemsRowDeleting, Sub(s, e) seen.Add("items Deleting " & e.Action.ToString() & " " & e.Row.itm)
        AddHandler data.items.itemsRowDeleted, Sub(s, e) seen.Add("items Deleted " & e.Action.ToString() & " " & (e.Row Is apple))
        AddHandler data.vals.valsRowChanging, Sub(s, e) seen.Add("vals Changing " & e.Action.ToString() & " " & e.Row.val)
        AddHandler data.vals.valsRowChanged, Sub(s, e) seen.Add("vals Changed " & e.Action.ToString() & " " & e.Row.val)
        AddHandler data.vals.valsRowDeleting, Sub(s, e) seen.Add("vals Deleting " & e.Action.ToString() & " " & e.Row.val)
        AddHandler data.vals.valsRowDeleted, Sub(s, e) seen.Add("vals Deleted " & e.Action.ToString() & " " & (e.Row Is red))
        apple = data.items.AdditemsRow("apple")
        red = data.vals.AddvalsRow("red", apple)
        ' The child row is removed before its parent.
        data.vals.RemovevalsRow(red)
        data.items.RemoveitemsRow(apple)
        ' Each add raises Changing then Changed with action Add, and each remove raises Deleting
        ' then Deleted with action Delete, all in call order.
        Assert.Equal({"items Changing Add apple", "items Changed Add apple", "vals Changing Add red", "vals Changed Add red",
                      "vals Deleting Delete red", "vals Deleted Delete True",
                      "items Deleting Delete apple", "items Deleted Delete True"}, seen)
        ' Remove takes the rows out of the tables entirely rather than leaving them marked
        ' deleted, so both counts drop to zero.
        Assert.Equal(0, data.items.Count)
        Assert.Equal(0, data.vals.Count)
    End Sub

    <Fact>
    Public Sub XmlWrittenIsReadBack()
        Dim text As New StringWriter()
        ' The XML is read into a fresh testDataSet, whose tables, keys and relation already exist
        ' for the rows to land in.
        Filled().WriteXml(text)
        Dim data As New testDataSet()
        data.ReadXml(New StringReader(text.ToString()))
        AssertFilled(data)
    End Sub

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub XmlSerializerRoundTrip(mode As SchemaSerializationMode)
        Dim data As testDataSet = Filled()
        data.SchemaSerializationMode = mode
        Dim serializer As New XmlSerializer(GetType(testDataSet))
        Dim text As New StringWriter()
        serializer.Serialize(text, data)
        ' Only ExcludeSchema mode leaves its mode name in the serialized text. IncludeSchema must
        ' not show it.
        Assert.Equal(mode = SchemaSerializationMode.ExcludeSchema, text.ToString().Contains("SchemaSerializationMode=""ExcludeSchema"""))
        Dim back As testDataSet = CType(serializer.Deserialize(New StringReader(text.ToString())), testDataSet)
        AssertFilled(back)
    End Sub

    <Fact>
    Public Sub TypedSchemasAreAddedOnce()
        ' Each provider is called twice on the same set. The set must still hold exactly one
        ' schema, with the dataset's target namespace, so a repeat call adds nothing.
        Dim providers As Func(Of XmlSchemaSet, XmlSchemaComplexType)() = {
            AddressOf testDataSet.GetTypedDataSetSchema,
            AddressOf testDataSet.itemsDataTable.GetTypedTableSchema,
            AddressOf testDataSet.valsDataTable.GetTypedTableSchema}
        For Each provider In providers
            Dim schemas As New XmlSchemaSet()
            provider(schemas)
            provider(schemas)
            Assert.Equal("http://tempuri.org/testDataSet.xsd", schemas.Schemas().Cast(Of XmlSchema)().Single().TargetNamespace)
        Next
    End Sub

    Private Shared Function BinaryRoundTrip(Of T)(value As T) As T
        Dim stream As New MemoryStream()
        Dim formatter As New BinaryFormatter()
        formatter.Serialize(stream, value)
        ' The stream must be rewound after writing, or Deserialize would start reading at its end.
        stream.Position = 0
        Return CType(formatter.Deserialize(stream), T)
    End Function

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub BinaryFormatterRoundTrip(mode As SchemaSerializationMode)
        Dim data As testDataSet = Filled()
        data.SchemaSerializationMode = mode
        Dim back As testDataSet = BinaryRoundTrip(data)
        AssertFilled(back)
        ' After a binary round trip, the relation must be rebuilt and be the single child relation
        ' of items.
        Assert.Same(back.Relations("itemsvals"), back.items.ChildRelations.Cast(Of DataRelation)().Single())
        ' A table serialized on its own must also come back typed, with its primary key, so
        ' FindByitm still works.
        Dim table As testDataSet.itemsDataTable = BinaryRoundTrip(data.items)
        Assert.Equal({table.itmColumn}, table.PrimaryKey)
        Assert.Equal("pear", table.FindByitm("pear").itm)
    End Sub

    <Fact>
    Public Sub CloneAndCopyStayTyped()
        Dim data As testDataSet = Filled()
        ' Clone copies the structure with no rows, yet the clone's tables and relation still work
        ' for new rows. Copy brings the rows along.
        Dim clone As testDataSet = CType(data.Clone(), testDataSet)
        Assert.Equal(0, clone.items.Count)
        clone.vals.AddvalsRow("blue", clone.items.AdditemsRow("plum"))
        Assert.Equal("blue", clone.items.FindByitm("plum").GetvalsRows().Single().val)
        AssertFilled(CType(data.Copy(), testDataSet))
        ' A cloned table stays typed, and its itmColumn property points at the clone's own column,
        ' not the original's.
        Dim table As testDataSet.itemsDataTable = CType(data.items.Clone(), testDataSet.itemsDataTable)
        Assert.Same(table.itmColumn, table.Columns("itm"))
        table.AdditemsRow("plum")
        Assert.NotNull(table.FindByitm("plum"))
    End Sub

    <Fact>
    Public Sub TablesRefuseWhatTheirColumnsForbid()
        Dim data As testDataSet = Filled()
        ' A duplicate key, a null item and a 256-character item each throw their own exception.
        ' The count stays 2, so a failed add leaves no row behind.
        Assert.Throws(Of ConstraintException)(Function() data.items.AdditemsRow("apple"))
        Assert.Throws(Of NoNullAllowedException)(Function() data.items.AdditemsRow(CStr(Nothing)))
        Assert.Throws(Of ArgumentException)(Function() data.items.AdditemsRow(New String("x"c, 256)))
        Assert.Equal(2, data.items.Count)
        Dim red As testDataSet.valsRow = data.vals.FindByky(-1)
        red.SetvalNull()
        ' Reading a typed column that holds null throws StrongTypingException rather than
        ' returning Nothing, so IsvalNull should be checked first.
        Assert.Throws(Of StrongTypingException)(Function() red.val)
    End Sub
End Class
