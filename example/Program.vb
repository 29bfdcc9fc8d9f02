Imports System.Xml.Serialization
Imports LORVAVEX.MINETRA.xBook.WSConsultaCiudadano

' Reads a registry answer from standard input, prints it, sets its error to the first argument
' when one is given and writes the answer back to standard output.
Module Program
    Sub Main(args As String())
        Dim serializer As New XmlSerializer(GetType(ciudadanos), "http://www.registrocivil.gob.ec")
        Dim answer = CType(serializer.Deserialize(Console.In), ciudadanos)
        Console.WriteLine($"codigoError: {answer.codigoError}")
        Console.WriteLine($"error: {answer.error}")
        Console.WriteLine($"persona: {If(answer.persona?.Length, 0)}")
        AddHandler answer.PropertyChanged, Sub(sender, e) Console.WriteLine($"changed: '{e.PropertyName}'")
        If args.Length > 0 Then answer.error = args(0)
        serializer.Serialize(Console.Out, answer)
        Console.WriteLine()
    End Sub
End Module
