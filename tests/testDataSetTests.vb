''' <summary>
''' Exercises the typed testDataSet and its People table with xUnit tests: column layout, key
''' lookup, constraints, null handling, row events, cloning and copying, and XML and binary round
''' trips. Filled builds a fresh set with Ann fully filled and Carl given only a name.
''' AssertPeopleBack checks that a set built by Filled came back intact, so the two helpers must
''' change together. Each test builds its own data, so no test depends on another.
''' </summary>
Public Class testDataSetTests

    Private Shared Function Filled() As testDataSet
        Dim data As New testDataSet()
        data.People.AddPeopleRow("Ann", "1 High Street", "555-0101", 34, "Neighbour", 12345)
        ' Carl goes through NewPeopleRow, so every column but PName stays DBNull, and the null
        ' checks below rely on that.
        Dim carl As testDataSet.PeopleRow = data.People.NewPeopleRow()
        carl.PName = "Carl"
        data.People.AddPeopleRow(carl)
        Return data
    End Function

    Private Shared Sub AssertPeopleBack(data As testDataSet)
        Assert.Equal(2, data.People.Count)
        Dim ann As testDataSet.PeopleRow = data.People.FindByPName("Ann")
        Assert.Equal("555-0101", ann.PTel)
        Assert.Equal(12345, ann.POSTAL_CODE)
        Dim carl As testDataSet.PeopleRow = data.People.FindByPName("Carl")
        ' This passes only if the null state of Carl's unset columns survived the round trip, not
        ' just his name.
        Assert.True(carl.IsPAddressNull() AndAlso carl.IsPAgeNull() AndAlso carl.IsPOSTAL_CODENull())
    End Sub

    <Fact>
    Public Sub KeepsAListOfPeople()
        Dim data As testDataSet = Filled()
        ' The column order matches the argument order of AddPeopleRow; the last column's name has
        ' a space, while its property is POSTAL_CODE.
        Assert.Equal({"PName", "PAddress", "PTel", "PAge", "PNotes", "POSTAL CODE"},
                     data.People.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        Assert.Same(data.People, data.Tables("People"))
        Assert.Equal(2, data.People.Count)
        Assert.Equal("Ann", data.People(0).PName)
        Dim names As New List(Of String)
        For Each person As testDataSet.PeopleRow In data.People
            names.Add(person.PName)
        Next
        Assert.Equal({"Ann", "Carl"}, names)
    End Sub

    <Fact>
    Public Sub RefusesDuplicateOrMissingNamesAndTooLongText()
        Dim data As testDataSet = Filled()
        ' Ann already exists, so the ConstraintException shows that PName is unique; the empty
        ' strings show that blanks are accepted in the other text columns.
        Assert.Throws(Of ConstraintException)(Sub() data.People.AddPeopleRow("Ann", "", "", 1, "", 1))
        ' A fresh row has no PName, and adding it throws NoNullAllowedException, so a name is
        ' required.
        Assert.Throws(Of NoNullAllowedException)(Sub() data.People.AddPeopleRow(data.People.NewPeopleRow()))
        ' A 256-character address is rejected with an ArgumentException, so the address column's
        ' maximum length is below 256.
        Assert.Throws(Of ArgumentException)(Sub() data.People.AddPeopleRow("Dora", New String("x"c, 256), "", 1, "", 1))
        ' The failed adds left no extra row behind and did not alter Ann.
        Assert.Equal(2, data.People.Count)
        Assert.Equal("1 High Street", data.People.FindByPName("Ann").PAddress)
    End Sub

    <Fact>
    Public Sub FindsAPersonByName()
        Dim data As testDataSet = Filled()
        Assert.Same(data.People(0), data.People.FindByPName("Ann"))
        ' A lookup of a missing key returns Nothing rather than throwing.
        Assert.Null(data.People.FindByPName("Nobody"))
    End Sub

    <Fact>
    Public Sub ChangesAndRemovesAPerson()
        Dim data As testDataSet = Filled()
        Dim ann As testDataSet.PeopleRow = data.People.FindByPName("Ann")
        ann.PTel = "555-0199"
        ann.PAge = 35
        Assert.Equal("555-0199", data.People.FindByPName("Ann").PTel)
        Assert.Equal(35, data.People.FindByPName("Ann").PAge)
        ' RemovePeopleRow takes the row out of the table at once, so Count drops from 2 to 1.
        data.People.RemovePeopleRow(ann)
        Assert.Equal(1, data.People.Count)
        Assert.Null(data.People.FindByPName("Ann"))
    End Sub

    <Fact>
    Public Sub LeavesFieldsEmpty()
        Dim ann As testDataSet.PeopleRow = Filled().People.FindByPName("Ann")
        ann.SetPAddressNull()
        ann.SetPTelNull()
        ann.SetPAgeNull()
        ann.SetPNotesNull()
        ann.SetPOSTAL_CODENull()
        Assert.True(ann.IsPAddressNull() AndAlso ann.IsPTelNull() AndAlso ann.IsPAgeNull() AndAlso ann.IsPNotesNull() AndAlso ann.IsPOSTAL_CODENull())
        ' Reading a nulled column through its typed property throws StrongTypingException naming
        ' the column; for POSTAL_CODE the message quotes the column name with its space.
        Assert.Contains("'PAddress'", Assert.Throws(Of StrongTypingException)(Function() ann.PAddress).Message)
        Assert.Contains("'PAge'", Assert.Throws(Of StrongTypingException)(Function() ann.PAge).Message)
        Assert.Contains("'POSTAL CODE'", Assert.Throws(Of StrongTypingException)(Function() ann.POSTAL_CODE).Message)
    End Sub

    <Fact>
    Public Sub RaisesRowEvents()
        Dim data As New testDataSet()
        Dim heard As New List(Of String)
        AddHandler data.People.PeopleRowChanging, Sub(s, e) heard.Add("Changing " & e.Action.ToString() & " " & e.Row.PName)
        AddHandler data.People.PeopleRowChanged, Sub(s, e) heard.Add("Changed " & e.Action.ToString() & " " & e.Row.PName)
        AddHandler data.People.PeopleRowDeleting, Sub(s, e) heard.Add("Deleting " & e.Action.ToString() & " " & e.Row.PName)
        ' This handler records only the action, and the expected list below carries no name for
        ' the Deleted entry.
        AddHandler data.People.PeopleRowDeleted, Sub(s, e) heard.Add("Deleted " & e.Action.ToString())
        Dim ann As testDataSet.PeopleRow = data.People.AddPeopleRow("Ann", "", "", 1, "", 1)
        ann.PAge = 2
        ann.Delete()
        ' Adding, changing one field and deleting each raise a before/after pair in that order,
        ' with the actions Add, Change and Delete.
        Assert.Equal({"Changing Add Ann", "Changed Add Ann", "Changing Change Ann", "Changed Change Ann",
                      "Deleting Delete Ann", "Deleted Delete"}, heard)
    End Sub

    <Fact>
    Public Sub ClonesAndCopies()
        Dim data As testDataSet = Filled()
        ' Clone yields a testDataSet with the schema, including the key behind FindByPName, but no
        ' rows; Copy below carries the rows too.
        Dim empty As testDataSet = Assert.IsType(Of testDataSet)(data.Clone())
        Assert.Equal(0, empty.People.Count)
        empty.People.AddPeopleRow("Eve", "", "", 1, "", 1)
        Assert.Equal("Eve", empty.People.FindByPName("Eve").PName)
        AssertPeopleBack(Assert.IsType(Of testDataSet)(data.Copy()))
        ' Cloning the table alone keeps the typed class, so AddPeopleRow and FindByPName still
        ' work on it.
        Dim table As testDataSet.PeopleDataTable = Assert.IsType(Of testDataSet.PeopleDataTable)(data.People.Clone())
        table.AddPeopleRow("Eve", "", "", 1, "", 1)
        Assert.NotNull(table.FindByPName("Eve"))
    End Sub

    <Fact>
    Public Sub SavesAndLoadsXmlWithSchema()
        Dim writer As New StringWriter()
        Filled().WriteXml(writer, XmlWriteMode.WriteSchema)
        Dim loaded As New testDataSet()
        ' ReadXml takes the schema written inline by WriteSchema, and AssertPeopleBack then checks
        ' the values and nulls.
        loaded.ReadXml(New StringReader(writer.ToString()))
        AssertPeopleBack(loaded)
    End Sub

    <Fact>
    Public Sub RoundTripsThroughXmlSerializer()
        Dim serializer As New XmlSerializer(GetType(testDataSet))
        Dim writer As New StringWriter()
        serializer.Serialize(writer, Filled())
        AssertPeopleBack(CType(serializer.Deserialize(New StringReader(writer.ToString())), testDataSet))

        ' A standalone typed table, outside any set, must round trip through its own XmlSerializer
        ' as well.
        Dim table As New testDataSet.PeopleDataTable()
        table.AddPeopleRow("Ann", "1 High Street", "555-0101", 34, "Neighbour", 12345)
        Dim tableSerializer As New XmlSerializer(GetType(testDataSet.PeopleDataTable))
        writer = New StringWriter()
        tableSerializer.Serialize(writer, table)
        Dim back As testDataSet.PeopleDataTable = CType(tableSerializer.Deserialize(New StringReader(writer.ToString())), testDataSet.PeopleDataTable)
        Assert.Equal("555-0101", back.FindByPName("Ann").PTel)
    End Sub

    <Fact>
    Public Sub AddsTheSchemaOnce()
        Dim schemas As New XmlSchemaSet()
        testDataSet.GetTypedDataSetSchema(schemas)
        ' Calling this twice with the same set still leaves one schema in it.
        testDataSet.GetTypedDataSetSchema(schemas)
        Assert.Equal(1, schemas.Count)
    End Sub

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub RoundTripsThroughBinaryFormatter(mode As SchemaSerializationMode)
        Dim data As testDataSet = Filled()
        ' Both modes must round trip; with ExcludeSchema the stream carries no schema, so the
        ' typed class supplies it on deserialization.
        data.SchemaSerializationMode = mode
#Disable Warning SYSLIB0011
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        Dim stream As New MemoryStream()
        formatter.Serialize(stream, data)
        ' The stream is rewound so Deserialize reads from the start of what was just written.
        stream.Position = 0
        AssertPeopleBack(CType(formatter.Deserialize(stream), testDataSet))
#Enable Warning SYSLIB0011
    End Sub
End Class
