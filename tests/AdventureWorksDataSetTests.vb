''' <summary>
''' Tests the typed data set and its typed table. Filled builds a fixed two-row set whose second row
''' has a null photo, and AssertFilled checks that exact content. Several tests pass Filled output
''' through one path (an XML file, XmlSerializer, BinaryFormatter, Copy) and check the result with
''' AssertFilled. Other tests cover column limits, null photos, row events and schema registration.
''' </summary>
Public Class AdventureWorksDataSetTests

    ''' <summary>
    ''' Builds two rows. The first has a three-byte photo and quantity 5; the second passes Nothing
    ''' as its photo, which is stored as a null cell.
    ''' </summary>
    Private Shared Function Filled() As AdventureWorksDataSet
        Dim ds As New AdventureWorksDataSet()
        ds.AdventureWorksDataSetTable.AddAdventureWorksDataSetTableRow("Bikes", "Road-150", New Byte() {1, 2, 3}, 5)
        ds.AdventureWorksDataSetTable.AddAdventureWorksDataSetTableRow("Clothing", "Cap", Nothing, 40)
        Return ds
    End Function

    ''' <summary>
    ''' Checks both rows in order. Category, Product and Quantity are joined with "|" so that one
    ''' Equal call covers three columns. The second photo must be null, not an empty array.
    ''' </summary>
    Private Shared Sub AssertFilled(ds As AdventureWorksDataSet)
        Dim table = ds.AdventureWorksDataSetTable
        Assert.Equal(2, table.Count)
        Assert.Equal("Bikes|Road-150|5", table(0).Category & "|" & table(0).Product & "|" & table(0).Quantity)
        Assert.Equal(New Byte() {1, 2, 3}, table(0).Photo)
        Assert.Equal("Clothing|Cap|40", table(1).Category & "|" & table(1).Product & "|" & table(1).Quantity)
        Assert.True(table(1).IsPhotoNull())
    End Sub

    <Fact>
    Public Sub KeepsProductsInTypedRows()
        Dim table = New AdventureWorksDataSet().AdventureWorksDataSetTable
        table.AddAdventureWorksDataSetTableRow("Bikes", "Road-150", New Byte() {1}, 5)
        ' The new row is detached. It counts toward table.Count only after the Add overload below
        ' appends this same instance.
        Dim row = table.NewAdventureWorksDataSetTableRow()
        row.Category = "Clothing"
        row.Product = "Cap"
        row.Quantity = 40
        table.AddAdventureWorksDataSetTableRow(row)
        Assert.Equal(2, table.Count)
        Assert.Same(row, table(1))
        Dim seen As New List(Of String)
        For Each r As AdventureWorksDataSetTableRow In table
            seen.Add(r.Category & "|" & r.Product & "|" & r.Quantity)
        Next
        Assert.Equal({"Bikes|Road-150|5", "Clothing|Cap|40"}, seen)
        table(0).Quantity = 7
        Assert.Equal(7S, table(0).Quantity)
        table.RemoveAdventureWorksDataSetTableRow(row)
        Assert.Equal(1, table.Count)
    End Sub

    <Fact>
    Public Sub RefusesMissingCategoryAndOverlongProduct()
        Dim table = New AdventureWorksDataSet().AdventureWorksDataSetTable
        ' Nothing for Category is refused with NoNullAllowedException, whereas Nothing for Photo
        ' is accepted.
        Assert.Throws(Of NoNullAllowedException)(Sub() table.AddAdventureWorksDataSetTableRow(Nothing, "Cap", Nothing, 1))
        ' A 51-character product raises ArgumentException. The count of 0 that follows shows that
        ' neither failed add left a row behind.
        Assert.Throws(Of ArgumentException)(Sub() table.AddAdventureWorksDataSetTableRow("Clothing", New String("x"c, 51), Nothing, 1))
        Assert.Equal(0, table.Count)
        ' Exactly 50 characters in both Category and Product is accepted, so 50 is the inclusive
        ' limit for both.
        table.AddAdventureWorksDataSetTableRow(New String("c"c, 50), New String("x"c, 50), Nothing, 1)
        Assert.Equal(1, table.Count)
    End Sub

    <Fact>
    Public Sub PhotoIsOptional()
        Dim row = New AdventureWorksDataSet().AdventureWorksDataSetTable.AddAdventureWorksDataSetTableRow("Bikes", "Road-150", New Byte() {9}, 1)
        Assert.False(row.IsPhotoNull())
        row.SetPhotoNull()
        Assert.True(row.IsPhotoNull())
        ' Once the cell is null, reading Photo throws StrongTypingException wrapping an
        ' InvalidCastException. Clone only turns the read into a statement.
        Dim ex = Assert.Throws(Of StrongTypingException)(Sub() row.Photo.Clone())
        Assert.IsType(Of InvalidCastException)(ex.InnerException)
    End Sub

    <Fact>
    Public Sub RaisesTypedRowEvents()
        Dim table = New AdventureWorksDataSet().AdventureWorksDataSetTable
        Dim seen As New List(Of (Name As String, Args As AdventureWorksDataSetTableRowChangeEvent))
        AddHandler table.AdventureWorksDataSetTableRowChanging, Sub(s, e) seen.Add(("Changing", e))
        AddHandler table.AdventureWorksDataSetTableRowChanged, Sub(s, e) seen.Add(("Changed", e))
        AddHandler table.AdventureWorksDataSetTableRowDeleting, Sub(s, e) seen.Add(("Deleting", e))
        AddHandler table.AdventureWorksDataSetTableRowDeleted, Sub(s, e) seen.Add(("Deleted", e))
        ' Adding raises Changing then Changed with action Add. Setting Quantity then raises a
        ' Change pair, and Delete raises Deleting then Deleted.
        Dim row = table.AddAdventureWorksDataSetTableRow("Bikes", "Road-150", Nothing, 1)
        row.Quantity = 2
        row.Delete()
        Assert.Equal({"Changing Add", "Changed Add", "Changing Change", "Changed Change", "Deleting Delete", "Deleted Delete"},
                     seen.Select(Function(x) x.Name & " " & x.Args.Action.ToString()))
        ' Every event argument carries the same row instance, including the delete events.
        Assert.All(seen, Sub(x) Assert.Same(row, x.Args.Row))
    End Sub

    <Fact>
    Public Sub SavesAndLoadsAnXmlFile()
        Dim path = IO.Path.GetTempFileName()
        Try
            ' WriteSchema embeds the schema in the file, so ReadXml into a fresh set must restore
            ' both rows and the null photo.
            Filled().WriteXml(path, XmlWriteMode.WriteSchema)
            Dim loaded As New AdventureWorksDataSet()
            loaded.ReadXml(path)
            AssertFilled(loaded)
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Theory>
    <InlineData(Data.SchemaSerializationMode.IncludeSchema)>
    <InlineData(Data.SchemaSerializationMode.ExcludeSchema)>
    Public Sub RoundTripsThroughXmlSerializer(mode As Data.SchemaSerializationMode)
        Dim ds = Filled()
        ' Both modes run, so the set must rebuild its rows whether or not the schema travels with
        ' the data.
        ds.SchemaSerializationMode = mode
        Dim serializer As New XmlSerializer(GetType(AdventureWorksDataSet))
        Dim text As New StringWriter()
        serializer.Serialize(text, ds)
        AssertFilled(CType(serializer.Deserialize(New StringReader(text.ToString())), AdventureWorksDataSet))
    End Sub

    <Fact>
    Public Sub RoundTripsTheTableThroughXmlSerializer()
        Dim serializer As New XmlSerializer(GetType(AdventureWorksDataSetTableDataTable))
        Dim text As New StringWriter()
        ' Serializes the table without its data set. The result must still be the typed table,
        ' with its indexer and IsPhotoNull working.
        serializer.Serialize(text, Filled().AdventureWorksDataSetTable)
        Dim table = CType(serializer.Deserialize(New StringReader(text.ToString())), AdventureWorksDataSetTableDataTable)
        Assert.Equal(2, table.Count)
        Assert.Equal("Road-150", table(0).Product)
        Assert.True(table(1).IsPhotoNull())
    End Sub

    <Fact>
    Public Sub AddsTheTypedSchemaOnce()
        Dim xs As New XmlSchemaSet()
        AdventureWorksDataSet.GetTypedDataSetSchema(xs)
        ' The typed schema is added once. The repeated call and the table-level call leave the
        ' count at 1.
        Assert.Equal(1, xs.Count)
        AdventureWorksDataSet.GetTypedDataSetSchema(xs)
        AdventureWorksDataSetTableDataTable.GetTypedTableSchema(xs)
        Assert.Equal(1, xs.Count)
    End Sub

    <Theory>
    <InlineData(Data.SchemaSerializationMode.IncludeSchema)>
    <InlineData(Data.SchemaSerializationMode.ExcludeSchema)>
    Public Sub RoundTripsThroughBinaryFormatter(mode As Data.SchemaSerializationMode)
        Dim ds = Filled()
        ds.SchemaSerializationMode = mode
#Disable Warning SYSLIB0011
        Dim formatter As New BinaryFormatter()
        Using stream As New MemoryStream()
            formatter.Serialize(stream, ds)
            ' Serialize leaves the stream at its end, so it is rewound before Deserialize reads
            ' it.
            stream.Position = 0
            AssertFilled(CType(formatter.Deserialize(stream), AdventureWorksDataSet))
        End Using
#Enable Warning SYSLIB0011
    End Sub

    <Fact>
    Public Sub CopiesAndClonesStayTyped()
        Dim ds = Filled()
        ' Copy returns a typed set with its rows, so both the cast and AssertFilled succeed.
        AssertFilled(CType(ds.Copy(), AdventureWorksDataSet))
        ds.SchemaSerializationMode = Data.SchemaSerializationMode.ExcludeSchema
        ' Clone keeps the structure and the ExcludeSchema setting but no rows.
        Dim clone = CType(ds.Clone(), AdventureWorksDataSet)
        Assert.Equal(0, clone.AdventureWorksDataSetTable.Count)
        Assert.Equal(Data.SchemaSerializationMode.ExcludeSchema, clone.SchemaSerializationMode)
        Dim tableCopy = Assert.IsType(Of AdventureWorksDataSetTableDataTable)(ds.AdventureWorksDataSetTable.Copy())
        ' The copy's typed column property refers to its own Columns entry.
        Assert.Same(tableCopy.Columns("Product"), tableCopy.ProductColumn)
        Assert.Equal("Cap", tableCopy(1).Product)
        ds.Tables.Remove(ds.AdventureWorksDataSetTable)
        ' After removal the typed property returns Nothing, so it follows the Tables collection.
        Assert.Null(ds.AdventureWorksDataSetTable)
    End Sub
End Class
