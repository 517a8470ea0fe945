' Extends MemoryStream with ways to fill it from another stream, a byte array or XML, and with two
' serialized forms. GetObjectData and the SerializationInfo constructor exchange the bytes under
' "data" and the position under "position". ToXml writes a Stream element whose capacity attribute
' holds the length, whose position attribute holds the position and whose Data child holds the
' bytes as base64; FromXml reads that form back, checks the decoded length against capacity and
' restores the position.
Imports System.Xml
Imports System.Runtime.Serialization
Imports System.IO

Namespace Objects

    <Serializable()> _
       Public Class Stream
        Inherits MemoryStream
        Implements ISerializable

        Sub New()
        End Sub

        ''' <summary>
        ''' Copies the whole source from its start, wherever the source was positioned, then puts
        ''' the source's position back and leaves this stream at position 0. The source must support
        ''' Length and seeking.
        ''' </summary>
        Sub New(ByVal strmSource As System.IO.Stream)
            Dim bteStream As Byte()
            Dim lngPosition As Integer

            Me.SetLength(0)
            Me.Position = 0

            ' For an empty source the upper bound is -1, which gives an empty array.
            ReDim bteStream(strmSource.Length - 1)
            lngPosition = strmSource.Position
            strmSource.Position = 0
            strmSource.Read(bteStream, 0, strmSource.Length)
            strmSource.Position = lngPosition

            Me.Write(bteStream, 0, strmSource.Length)
            Me.Position = 0
        End Sub

        Public Sub New(ByVal doc As XmlDocument)
            Me.FromXml(doc)
        End Sub

        Public Sub New(ByVal xml As String)
            Me.FromXml(xml)
        End Sub

        Sub New(ByVal byts As Byte())
            MyBase.New()
            Me.Write(byts, 0, byts.Length)
            Me.Position = 0
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim bteStream As Byte()
            Dim lngPosition As Integer

            bteStream = info.GetValue("data", GetType(Byte()))
            lngPosition = info.GetValue("position", GetType(Integer))

            Me.SetLength(0)
            Me.Position = 0
            Me.Write(bteStream, 0, bteStream.Length)
            ' Position is restored only after the bytes are written, since writing moves it to the
            ' end.
            Me.Position = lngPosition
        End Sub

        Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("data", Me.ToArray(), GetType(Byte()))
            info.AddValue("position", Me.Position, GetType(Integer))
        End Sub

        Public Sub FromXml(ByVal doc As XmlDocument)
            Me.FromXml(doc.DocumentElement)
        End Sub

        Public Sub FromXml(ByVal el As XmlElement)
            Me.FromXml(el.OuterXml)
        End Sub

        Public Sub FromXml(ByVal xml As String)
            Dim bteBuffer As Byte()
            Dim intNumBytes As Integer
            Dim strReader As StringReader
            Dim xmlReader As XmlTextReader

            Dim intLength As Integer
            Dim intPosition As Integer

            ' Earlier contents are discarded first, so an exception below leaves the stream
            ' holding only what was written so far.
            Me.SetLength(0)

            strReader = New StringReader(xml)
            xmlReader = New XmlTextReader(strReader)
            xmlReader.XmlResolver = Nothing

            Do While xmlReader.NodeType <> XmlNodeType.Element
                If xmlReader.Read = False Then
                    Throw New Exception("Invalid Stream Xml : Cannot find root element")
                End If
            Loop

            ' A missing attribute leaves its value at 0; the text is converted to Integer
            ' implicitly, so a non-numeric value throws.
            If xmlReader.MoveToFirstAttribute Then
                Do
                    Select Case xmlReader.Name
                        Case "capacity"
                            intLength = xmlReader.Value
                        Case "position"
                            intPosition = xmlReader.Value
                    End Select
                Loop While xmlReader.MoveToNextAttribute
            End If

            ' Searches forward for the first element named Data, which need not be a direct child
            ' of the root.
            Do While xmlReader.NodeType <> XmlNodeType.Element Or xmlReader.Name <> "Data"
                If xmlReader.Read = False Then
                    Throw New Exception("Invalid Stream Xml : Cannot find Data Node!")
                End If
            Loop

            ReDim bteBuffer(255)
            Do
                ' Decodes at most 256 bytes per call and stops when a call returns 0.
                intNumBytes = xmlReader.ReadBase64(bteBuffer, 0, 256)
                Me.Write(bteBuffer, 0, intNumBytes)
            Loop Until intNumBytes = 0
            Me.Flush()

            ' With capacity="10" but only 8 decoded bytes, Length is 8 and this throws.
            If intLength <> Me.Length Then
                Throw New Exception("Stream Xml Checksum Error : Invalid stream length!")
            End If
            Me.Position = intPosition
        End Sub

        Public Function ToXml() As String
            Dim xml As String
            Dim strWriter As StringWriter
            Dim xmlWriter As XmlTextWriter

            strWriter = New StringWriter
            xmlWriter = New XmlTextWriter(strWriter)

            xmlWriter.WriteStartElement("Stream")
            xmlWriter.WriteAttributeString("capacity", Me.Length.ToString)
            xmlWriter.WriteAttributeString("position", Me.Position.ToString)
            xmlWriter.WriteStartElement("Data")
            ' GetBuffer can be longer than the data, so only the first Length bytes are encoded.
            xmlWriter.WriteBase64(Me.GetBuffer, 0, Me.Length)
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndElement()
            xmlWriter.Flush()
            xml = strWriter.ToString

            Return xml
        End Function

        Public Function ToXmlElement() As XmlElement
            Dim doc As XmlDocument
            doc = New XmlDocument
            doc.LoadXml(Me.ToXml)
            Return doc.DocumentElement
        End Function

    End Class

End Namespace
