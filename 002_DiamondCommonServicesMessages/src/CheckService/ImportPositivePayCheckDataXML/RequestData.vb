' Carries a positive-pay file to import, as a file name plus the file's raw bytes. The name is
' held as String.Empty in memory and sent as absent when blank, handled by the three serialization
' hooks. The byte array gets no such handling.
Imports System.Runtime.Serialization
Namespace CheckService.ImportPositivePayCheckDataXML

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ExportFileName", EmitDefaultValue:=False)> Private m_ExportFileName As String
        ''' <summary>
        ''' Omitted when Nothing; a non-empty array is written by the data contract serializer as a
        ''' base64 string in XML.
        ''' </summary>
        <DataMember(Name:="ExportFileBytes", EmitDefaultValue:=False)> Private m_ExportFileBytes As Byte()

        Public Sub New()

            MyBase.New()

            m_ExportFileName = String.Empty
            ' Set explicitly to Nothing, so an unset file is left out of the message rather than
            ' sent as an empty array.
            m_ExportFileBytes = Nothing

        End Sub

        Public Property ExportFileName() As String
            Get
                Return m_ExportFileName
            End Get
            Set(ByVal Value As String)
                m_ExportFileName = Value
            End Set
        End Property

        Public Property ExportFileBytes() As Byte()
            Get
                Return m_ExportFileBytes
            End Get
            Set(ByVal Value As Byte())
                m_ExportFileBytes = Value
            End Set
        End Property
#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ExportFileName) Then m_ExportFileName = Nothing
        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ExportFileName Is Nothing Then m_ExportFileName = String.Empty
        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ExportFileName Is Nothing Then m_ExportFileName = String.Empty
        End Sub
#End Region

    End Class

End Namespace
