''' <summary>
''' Round-trips a typed DataSet1 through XmlSerializer and checks that both added InfraTest rows
''' come back as InfraTestRow objects, in their order. All seven fields of each row are passed and
''' compared as strings, so the date text must survive unchanged too.
''' </summary>
Public Class DataSet1Tests

    <Fact>
    Public Sub XmlSerializerReadsBackTypedRows()
        Dim ds As New DataSet1
        ds.InfraTest.AddInfraTestRow("1", "John", "fred", "10", "20", "06/30/2008", "first")
        ds.InfraTest.AddInfraTestRow("2", "Peter", "Brown", "40", "80", "06/30/2008", "second")
        Dim serializer As New XmlSerializer(GetType(DataSet1))
        Dim xml As New StringWriter
        serializer.Serialize(xml, ds)

        Dim read As DataSet1 = DirectCast(serializer.Deserialize(New StringReader(xml.ToString)), DataSet1)

        Assert.Equal(2, read.InfraTest.Count)
        Assert.IsType(Of DataSet1.InfraTestRow)(read.InfraTest.Rows(0))
        Assert.Equal({"1", "John", "fred", "10", "20", "06/30/2008", "first"}, read.InfraTest(0).ItemArray)
        Assert.Equal({"2", "Peter", "Brown", "40", "80", "06/30/2008", "second"}, read.InfraTest(1).ItemArray)
    End Sub

End Class
