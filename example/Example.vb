''' <summary>
''' Saves three product rows of the typed data set to an XML file with its schema, loads that file
''' into a second, empty set and prints each row. The path is the first argument, else products.xml.
''' </summary>
Module Example
    Sub Main(args As String())
        Dim path As String = If(args.Length > 0, args(0), "products.xml")
        Dim products As New AdventureWorksDataSet()
        products.AdventureWorksDataSetTable.AddAdventureWorksDataSetTableRow("Bikes", "Mountain-100", New Byte() {137, 80, 78, 71}, 12)
        products.AdventureWorksDataSetTable.AddAdventureWorksDataSetTableRow("Clothing", "Cycling Cap", Nothing, 40)
        products.AdventureWorksDataSetTable.AddAdventureWorksDataSetTableRow("Accessories", "Water Bottle", New Byte() {1, 2}, 75)
        products.WriteXml(path, Data.XmlWriteMode.WriteSchema)

        Dim readBack As New AdventureWorksDataSet()
        readBack.ReadXml(path)
        For Each row As AdventureWorksDataSet.AdventureWorksDataSetTableRow In readBack.AdventureWorksDataSetTable
            ' IsPhotoNull must be checked first, since reading Photo on a null cell throws.
            Dim photo As String = If(row.IsPhotoNull(), "no photo", row.Photo.Length & " photo bytes")
            Console.WriteLine("{0} | {1} | {2} | {3}", row.Category, row.Product, row.Quantity, photo)
        Next
    End Sub
End Module
