Imports System.IO
Imports System.Xml.Serialization
Imports LORVAVEX.MINETRA.xBook.WSConsultaCiudadano
Imports Xunit

''' <summary>
''' Tests that every property set on ciudadanos raises PropertyChanged, and that an answer
''' round-trips through XmlSerializer in the registry namespace.
''' </summary>
Public Class CiudadanosTests
    <Fact>
    Public Sub EverySetRaisesPropertyChanged()
        Dim answer As New ciudadanos()
        Dim senders As New List(Of Object)
        AddHandler answer.PropertyChanged, Sub(sender, e) senders.Add(sender)
        answer.codigoError = "000"
        ' Setting the same value again still counts: the test expects four raises from these four
        ' sets, not three.
        answer.codigoError = "000"
        answer.error = "OK"
        answer.persona = {New ciudadano()}
        Assert.Equal(4, senders.Count)
        ' Each raise must report the answer itself as its sender.
        Assert.All(senders, Sub(s) Assert.Same(answer, s))
    End Sub

    <Fact>
    Public Sub WritesAndReadsTheRegistryXml()
        Dim serializer As New XmlSerializer(GetType(ciudadanos), "http://www.registrocivil.gob.ec")
        Dim writer As New StringWriter()
        ' The second persona item is Nothing so the test can check how a null array item is
        ' written.
        serializer.Serialize(writer, New ciudadanos With {.codigoError = "000", .error = "OK", .persona = {New ciudadano(), Nothing}})
        Dim xml = writer.ToString()
        Assert.Contains("xmlns=""http://www.registrocivil.gob.ec""", xml)
        ' The elements must come in this order: codigoError, then error, then persona.
        Assert.True(xml.IndexOf("<codigoError") < xml.IndexOf("<error") AndAlso xml.IndexOf("<error") < xml.IndexOf("<persona"))
        Assert.Contains("<persona xsi:nil=""true""", xml)

        Dim answer = CType(serializer.Deserialize(New StringReader(xml)), ciudadanos)
        Assert.Equal("000", answer.codigoError)
        Assert.Equal("OK", answer.error)
        Assert.Equal(2, answer.persona.Length)
        Assert.NotNull(answer.persona(0))
        ' The nil element reads back as a null item, so the array keeps both slots.
        Assert.Null(answer.persona(1))
    End Sub
End Class
