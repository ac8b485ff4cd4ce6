' Wraps an XML fragment whose root element is row and exposes that element's attributes through a
' string-keyed default property. LoadNew parses the text and marks the instance loaded, after
' which reads and writes go to the row attributes.
Imports System
Imports System.Xml

Public Class TagData
Private XMLdoc As XmlDocument
    Dim loaded = False
    Private ReadOnly Property IsLoaded() As Boolean
        Get
            Return loaded
        End Get
    End Property

    Public Sub LoadNew(ByRef Tag As String)
        Dim newDoc As New XmlDocument
        ' Clearing the resolver stops the parser from fetching external entities or DTDs named in
        ' the tag text.
        newDoc.XmlResolver = Nothing
        newDoc.LoadXml(Tag)
        ' Assigned only after LoadXml succeeds, so a parse exception leaves the previous document
        ' and loaded flag unchanged.
        XMLdoc = newDoc
        loaded = True
    End Sub
    Default Public Property Attribute(ByVal attributeName As String) As String
        Get
            ' Before LoadNew this returns Nothing; the root must be named row.
            ' A missing attribute returns Nothing as well.
            If Me.IsLoaded Then
                Dim attrNode As XmlNode = XMLdoc.SelectSingleNode("/row").Attributes.GetNamedItem(attributeName)
                If Not attrNode Is Nothing Then Return attrNode.Value
            End If
        End Get
        Set(ByVal Value As String)
            ' Unlike the getter, the setter does not check IsLoaded, so it needs LoadNew first; an
            ' absent attribute is created and appended, and an existing one is overwritten.
            If XMLdoc.SelectSingleNode("/row").Attributes.GetNamedItem(attributeName) Is Nothing Then
                Dim tmpAttribute As XmlAttribute = XMLdoc.CreateAttribute(attributeName)
                tmpAttribute.Value = Value
                XMLdoc.SelectSingleNode("/row").Attributes.Append(tmpAttribute)
            Else
                XMLdoc.SelectSingleNode("/row").Attributes.GetNamedItem(attributeName).Value = Value
            End If
        End Set
    End Property
End Class
