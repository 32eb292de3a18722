' Holds an Art/Id pair that XmlSerializer writes as attributes, not elements.
Imports System.Xml.Serialization
Public Class Excludes
    <XmlAttribute()> Public Property Art As String
    <XmlAttribute()> Public Property Id As String
End Class
