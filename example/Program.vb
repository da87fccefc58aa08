''' <summary>
''' Builds a testDataSet with three People rows, two through the full-argument AddPeopleRow and one,
''' Carl, through NewPeopleRow with only PName set. It then looks Bob up by name, prints his fields,
''' and writes the whole set to the console as XML with its schema.
''' </summary>
Module Program
    Sub Main()
        Dim data As New testDataSet()
        data.People.AddPeopleRow("Ann", "1 High Street", "555-0101", 34, "Neighbour", 12345)
        data.People.AddPeopleRow("Bob", "2 Low Road", "555-0102", 41, "Colleague", 23456)
        Dim carl As testDataSet.PeopleRow = data.People.NewPeopleRow()
        carl.PName = "Carl"
        data.People.AddPeopleRow(carl)

        Dim found As testDataSet.PeopleRow = data.People.FindByPName("Bob")
        Console.WriteLine("Found {0}: {1}, tel {2}, age {3}, notes {4}, postal code {5}",
                          found.PName, found.PAddress, found.PTel, found.PAge, found.PNotes, found.POSTAL_CODE)

        data.WriteXml(Console.Out, XmlWriteMode.WriteSchema)
        Console.WriteLine()
    End Sub
End Module
