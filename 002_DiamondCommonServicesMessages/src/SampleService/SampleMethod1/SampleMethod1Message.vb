' Message pair for SampleMethod1 whose payload classes derive directly from InsObject, not from
' RequestDataBase or ResponseDataBase. RequestData carries one integer, and ResponseData carries
' an integer plus a collection of DataItem records holding an id, a string and a date. DataItem
' uses its serialization callbacks to keep a blank SomeString off the wire and to leave
' String.Empty, not Nothing, in the field after serializing or deserializing. Request and Response
' wrap the payloads through RequestBase(Of T) and ResponseBase(Of T).
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace SampleService.SampleMethod1

    ''' <summary>
    ''' Deriving from InsObject directly skips the hidden-member wrappers of
    ''' RequestResponseDataBase; RequestBase(Of T) only needs a parameterless constructor.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits InsObject

#Region "Declarations"

#End Region 'Declarations

#Region "Constructor(s)"

#End Region 'Constructor(s)

#Region "Public Properties"

        ''' <summary>
        ''' A value of 0 is omitted from the XML and reads back as 0.
        ''' </summary>
        <DataMember(Name:="DeleteMe", EmitDefaultValue:=False)>
        Private m_DeleteMe As Integer
        Public Property DeleteMe As Integer
            Get
                Return m_DeleteMe
            End Get
            Set(ByVal value As Integer)
                m_DeleteMe = value
            End Set
        End Property

#End Region 'Public Properties

#Region "Public Methods"

#End Region 'Public Methods

    End Class

    <DataContract()>
    Public Class DataItem
        Inherits InsObject


#Region "Declarations"

#End Region 'Declarations

#Region "Constructor(s)"

#End Region 'Constructor(s)

#Region "Public Properties"

        <DataMember(Name:="SomeId", EmitDefaultValue:=False)>
        Private m_SomeId As Integer
        Public Property SomeId As Integer
            Get
                Return m_SomeId
            End Get
            Set(ByVal value As Integer)
                m_SomeId = value
            End Set
        End Property

        <DataMember(Name:="SomeString", EmitDefaultValue:=False)>
        Private m_SomeString As String
        Public Property SomeString As String
            Get
                Return m_SomeString
            End Get
            Set(ByVal value As String)
                m_SomeString = value
            End Set
        End Property

        ''' <summary>
        ''' DateTime is a structure, so EmitDefaultValue False omits only the default DateTime
        ''' value, which deserializes back to that same default.
        ''' </summary>
        <DataMember(Name:="SomeDate", EmitDefaultValue:=False)>
        Private m_SomeDate As DateTime
        Public Property SomeDate As DateTime
            Get
                Return m_SomeDate
            End Get
            Set(ByVal value As DateTime)
                m_SomeDate = value
            End Set
        End Property

#End Region 'Public Properties

#Region "Public Methods"

#End Region 'Public Methods

#Region "On Serialization Methods"

        ''' <summary>
        ''' Runs before the object is written: an empty or whitespace-only string becomes Nothing,
        ''' so EmitDefaultValue False drops the SomeString element. For example "  " is left out,
        ''' while " a " is sent unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_SomeString) Then
                m_SomeString = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing set above into String.Empty, so the sender's
        ''' object does not keep Nothing; a value such as "  " therefore ends up as String.Empty,
        ''' not its original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_SomeString Is Nothing Then
                m_SomeString = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A missing SomeString element leaves the field Nothing because deserialization runs no
        ''' constructor; setting String.Empty here matches what the sender holds after OnSerialized.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_SomeString Is Nothing Then
                m_SomeString = String.Empty
            End If
        End Sub

#End Region 'On Serialization Methods

    End Class

    ''' <summary>
    ''' KnownType registers DataItem, the element type of DataItems.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits InsObject

#Region "Declarations"

#End Region 'Declarations

#Region "Constructor(s)"

#End Region 'Constructor(s)

#Region "Public Properties"

        <DataMember(Name:="DeleteMe", EmitDefaultValue:=False)>
        Private m_DeleteMe As Integer
        Public Property DeleteMe As Integer
            Get
                Return m_DeleteMe
            End Get
            Set(ByVal value As Integer)
                m_DeleteMe = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other collections here, the getter creates nothing, so DataItems is Nothing
        ''' until assigned or filled by deserialization, and a Nothing collection is omitted from
        ''' the XML.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)
        Public Property DataItems As InsCollection(Of DataItem)
            Get
                Return m_DataItems
            End Get
            Set(ByVal value As InsCollection(Of DataItem))
                m_DataItems = value
            End Set
        End Property

#End Region 'Public Properties

#Region "Public Methods"

#End Region 'Public Methods

#Region "On Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region 'On Serialization Methods

    End Class

    ''' <summary>
    ''' WrapperName names the body wrapper; RequestBase(Of RequestData) supplies the RequestData
    ''' body member.
    ''' </summary>
    <MessageContract(WrapperName:="SampleMethod1.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    ''' <summary>
    ''' ResponseBase(Of ResponseData) supplies the ResponseData body member.
    ''' </summary>
    <MessageContract(WrapperName:="SampleMethod1.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
