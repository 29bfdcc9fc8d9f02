''' <summary>
''' One "persona" item of a <see cref="ciudadanos"/> answer, in the registry namespace.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.registrocivil.gob.ec")>  _
Public Class ciudadano
End Class
