' Makes a generic Dictionary XML-serializable by writing each entry as an item element holding a
' key and a value. Each key and value is serialized with an XmlSerializer built for its type, and
' ReadXml reads back the same layout.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.Xml

Namespace Common.Bus


<XmlRoot("dictionary")>
Public Class SBSerializableDictionary(Of TKey, TValue)
    Inherits Dictionary(Of TKey, TValue)
    Implements IXmlSerializable

#Region "IXmlSerializable Members"
    Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements IXmlSerializable.GetSchema
        Return Nothing
    End Function

    Public Sub ReadXml(ByVal reader As XmlReader) Implements IXmlSerializable.ReadXml
        Dim myKeySerializer As New XmlSerializer(GetType(TKey))
        Dim myValueSerializer As New XmlSerializer(GetType(TValue))

        ' The XmlSerializer demands that attribute-based properties
        'write themselves.
        Dim wasEmpty As Boolean = reader.IsEmptyElement
        ' Move past container
        reader.Read()

        ' An empty container element has no end tag, so after Read moves past it nothing more is
        ' consumed.
        If wasEmpty = False Then
            ' An inner dictionary start element is skipped if present, so input is accepted with
            ' or without it.
            If reader.Name = "dictionary" Then
                reader.ReadStartElement("dictionary")
            End If

            While reader.NodeType <> XmlNodeType.EndElement

                reader.ReadStartElement("item")
                reader.ReadStartElement("key")
                Dim myKey As TKey = DirectCast(myKeySerializer.Deserialize(reader), TKey)
                reader.ReadEndElement()

                reader.ReadStartElement("value")
                Dim myValue As TValue = DirectCast(myValueSerializer.Deserialize(reader), TValue)
                reader.ReadEndElement()

                ' Add throws on a repeated key, so XML with duplicate keys fails part-way, with
                ' the earlier entries already added.
                Add(myKey, myValue)

                reader.ReadEndElement()
                ' MoveToContent skips whitespace so that the loop test sees either the next item
                ' or the closing end element.
                reader.MoveToContent()
            End While
            reader.ReadEndElement()
        End If
    End Sub

    ''' <summary>
    ''' Writes only the items, because the enclosing element is written by the caller.
    ''' </summary>
    Public Sub WriteXml(ByVal writer As XmlWriter) Implements IXmlSerializable.WriteXml
        Dim myKeySerializer As New XmlSerializer(GetType(TKey))
        Dim myValueSerializer As New XmlSerializer(GetType(TValue))

        For Each myKey As TKey In Keys
            writer.WriteStartElement("item")

            writer.WriteStartElement("key")
            myKeySerializer.Serialize(writer, myKey)
            writer.WriteEndElement()

            writer.WriteStartElement("value")
            Dim myValue As TValue = Me(myKey)
            myValueSerializer.Serialize(writer, myValue)
            writer.WriteEndElement()

            writer.WriteEndElement()
        Next myKey
    End Sub
#End Region

End Class


End Namespace
