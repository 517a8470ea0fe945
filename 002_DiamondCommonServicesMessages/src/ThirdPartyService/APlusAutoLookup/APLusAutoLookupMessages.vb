Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.APlusAutoLookup

    ''' <summary>
    ''' PolicyImage and SystemGenerated are the only members sent. A Nothing PolicyImage and a False
    ''' SystemGenerated are both left out.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' DataMember sits on the private field, so the serializer reads and writes m_PolicyImage
        ''' directly and skips the property accessors below. The Name argument fixes the element
        ''' name as PolicyImage whatever the field is called.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image
        ''' <summary>
        ''' Plain pass-through with no validation: assigning Nothing is allowed and drops the
        ''' element from the next serialized message.
        ''' </summary>
        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                Me.m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' On receipt, an absent element leaves the field at its Boolean default, so an explicit
        ''' False from the sender and an omitted flag both read back as False.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean
        Public Property SystemGenerated As Boolean
            Get
                Return Me.m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                Me.m_SystemGenerated = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
    <KnownType(GetType(Diamond.Common.Objects.Policy.LossHistory))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The lowercase emitDefaultValue still binds to the attribute property because Visual
        ''' Basic named arguments ignore case. Only a Nothing collection is dropped; an empty
        ''' collection is not a default value and is still written.
        ''' </summary>
        <DataMember(Name:="LossHistories", emitDefaultValue:=False)>
        Private m_LossHistories As InsCollection(Of Objects.Policy.LossHistory)
        ''' <summary>
        ''' This getter has no lazy creation and returns Nothing when the sender left the collection
        ''' out. Check it before iterating.
        ''' </summary>
        Public Property LossHistories As InsCollection(Of Objects.Policy.LossHistory)
            Get
                Return Me.m_LossHistories
            End Get
            Set(ByVal value As InsCollection(Of Objects.Policy.LossHistory))
                Me.m_LossHistories = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' WrapperName names the wrapper element of the message body, and the generic base ties this
    ''' message to RequestData as its payload type.
    ''' </summary>
    <MessageContract(WrapperName:="APlusAutoLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="APlusAutoLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
