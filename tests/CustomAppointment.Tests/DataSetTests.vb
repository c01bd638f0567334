Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class DataSetTests

    ''' <summary>
    ''' The rows are added in memory and never saved, so each keeps the temporary ID its table
    ''' assigns, which is -1 for the first row.
    ''' </summary>
    Private Shared Function Sample() As AppointmentExampleDataSet
        Dim ds As New AppointmentExampleDataSet
        ds.employee.AddemployeeRow("Smith", "Anna", "Anna Smith")
        ds.ApptType.AddApptTypeRow("Consultation", 2)
        ds.appt.AddapptRow(#12/15/2026 9:00:00 AM#, #12/15/2026 9:30:00 AM#, "Consultation with Anna Smith", "First visit", 1, 1, "Consultation")
        Return ds
    End Function

    ''' <summary>
    ''' Checks the copy's values, its temporary ID and its type description, and that the primary
    ''' key works on the copy: FindByapptID must return the very row at index 0.
    ''' </summary>
    Private Shared Sub AssertSameRows(ByVal copy As AppointmentExampleDataSet)
        Assert.Equal("Anna Smith", copy.employee(0).FullName)
        Assert.Equal(-1, copy.employee(0).employeeID)
        Assert.Equal(2, copy.ApptType(0).priority)
        Dim appt As AppointmentExampleDataSet.apptRow = copy.appt(0)
        Assert.Equal(#12/15/2026 9:30:00 AM#, appt.endTime)
        Assert.Equal("First visit", appt.description)
        Assert.Equal("Consultation", appt.ApptTypeDescription)
        Assert.Same(appt, copy.appt.FindByapptID(appt.apptID))
    End Sub

    <Fact>
    Public Sub RoundTripsThroughXmlWithSchemaAndBinarySerialization()
        Dim xml As New StringWriter
        ' WriteSchema puts the schema into the XML together with the data, and ReadXml loads both
        ' back into an empty typed dataset.
        Sample().WriteXml(xml, XmlWriteMode.WriteSchema)
        Dim fromXml As New AppointmentExampleDataSet
        fromXml.ReadXml(New StringReader(xml.ToString()))
        AssertSameRows(fromXml)

        ' BinaryFormatter, with the DataSet's own (XML) remoting format: Mono's System.Data cannot
        ' write the binary remoting format of columns with a MaxLength.
        Dim stream As New MemoryStream
        Dim formatter As New BinaryFormatter
        formatter.Serialize(stream, Sample())
        ' The stream is rewound so that Deserialize reads from the start.
        stream.Position = 0
        AssertSameRows(CType(formatter.Deserialize(stream), AppointmentExampleDataSet))
    End Sub
End Class
