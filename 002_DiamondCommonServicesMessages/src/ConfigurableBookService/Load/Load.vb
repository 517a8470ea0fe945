' Message contracts for the Load operation, which sends a rating version id, a book type and an
' engine version and returns a Success flag with the book's XML. ResponseData uses serialization
' hooks so that BookXml is never blank on the wire and never Nothing after a round trip. Blank
' values are dropped before writing and replaced with String.Empty after writing and after
' reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.Load
#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)>
        Private m_RatingVersionId As Integer
        Public Property RatingVersionId As Integer
            Get
                Return m_RatingVersionId
            End Get
            Set(value As Integer)
                m_RatingVersionId = value
            End Set
        End Property

        <DataMember(Name:="BookType", EmitDefaultValue:=False)>
        Private m_BookType As Integer
        Public Property BookType As Integer
            Get
                Return m_BookType
            End Get
            Set(value As Integer)
                m_BookType = value
            End Set
        End Property

        ''' <summary>
        ''' A Byte, so values run from 0 to 255; a value of 0 is the default and is not sent.
        ''' </summary>
        <DataMember(Name:="EngineVersion", EmitDefaultValue:=False)>
        Private m_EngineVersion As Byte
        Public Property EngineVersion As Byte
            Get
                Return m_EngineVersion
            End Get
            Set(value As Byte)
                m_EngineVersion = value
            End Set
        End Property

#End Region
    End Class

    <MessageContract(WrapperName:="Load.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        <DataMember(Name:="BookXml", EmitDefaultValue:=False)>
        Private m_BookXml As String
        Public Property BookXml As String
            Get
                Return m_BookXml
            End Get
            Set(value As String)
                m_BookXml = value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Transforms this object before serialization
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Turns an empty or whitespace-only BookXml into Nothing so that EmitDefaultValue
            ' drops it from the message.
            If String.IsNullOrWhiteSpace(m_BookXml) Then m_BookXml = Nothing
        End Sub

        ''' <summary>
        ''' Transforms this object after serialization
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts an empty string back on the sender's object after writing. A BookXml that was
            ' all spaces is left as an empty string, not its original text.
            If m_BookXml Is Nothing Then m_BookXml = String.Empty
        End Sub

        ''' <summary>
        ''' Transforms this object after deserialization
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A BookXml missing from the message is still Nothing after reading. Setting it to
            ' String.Empty lets callers use it without a null check.
            If m_BookXml Is Nothing Then m_BookXml = String.Empty
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="Load.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region


End Namespace
