' Carries the input of a book save call as a data contract: three Int32 values, the book XML text
' and a one-byte engine version, each left out of the message while it holds its type's default.
' The three serialization callbacks keep BookXml consistent around the wire. A blank value is
' nulled just before writing so it is omitted. A missing value becomes String.Empty after writing
' and after reading, so a sent or received object never holds Nothing there.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.Save

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a zero here is not written and the receiver reads it back
        ''' as zero, so zero and absent mean the same.
        ''' </summary>
        <DataMember(Name:="RFUVersionId", EmitDefaultValue:=False)> _
        Private m_RFUVersionId As Int32
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Int32
        <DataMember(Name:="BookType", EmitDefaultValue:=False)> _
        Private m_BookType As Int32
        <DataMember(Name:="BookXml", EmitDefaultValue:=False)> _
        Private m_BookXml As String
        <DataMember(Name:="EngineVersion", EmitDefaultValue:=False)> _
        Private m_EngineVersion As Byte


        Public Sub New()

        End Sub

        Public Property RFUVersionId As Int32
            Get
                Return m_RFUVersionId
            End Get
            Set(value As Int32)
                m_RFUVersionId = value
            End Set
        End Property

        Public Property VersionId As Int32
            Get
                Return m_VersionId
            End Get
            Set(value As Int32)
                m_VersionId = value
            End Set
        End Property

        Public Property BookType As Int32
            Get
                Return m_BookType
            End Get
            Set(value As Int32)
                m_BookType = value
            End Set
        End Property

        Public Property BookXml As String
            Get
                Return m_BookXml
            End Get
            Set(value As String)
                m_BookXml = value
            End Set
        End Property

        Public Property EngineVersion As Byte
            Get
                Return m_EngineVersion
            End Get
            Set(value As Byte)
                m_EngineVersion = value
            End Set
        End Property

#Region " Serialization Events "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: BookXml of three spaces becomes Nothing here and is dropped from the
            ' output. OnSerializedMethod then sets it to String.Empty, so the original whitespace
            ' is not kept.
            If String.IsNullOrWhiteSpace(m_BookXml) Then
                m_BookXml = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_BookXml Is Nothing Then
                m_BookXml = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_BookXml Is Nothing Then
                m_BookXml = String.Empty
            End If
        End Sub

#End Region


    End Class

End Namespace
