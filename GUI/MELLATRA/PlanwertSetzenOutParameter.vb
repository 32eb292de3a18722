Namespace MELLATRA

    ''' <summary>
    ''' Antwort von PlanwertSetzen: der Dienst liefert keine Werte über die Basis hinaus.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>
    Public Class PlanwertSetzenOutParameter
        Inherits OutParameterBasis
    End Class
End Namespace
