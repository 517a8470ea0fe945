Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadSambaSafetyPasswords

#Region "Request Classes"

    ''' <summary>
    ''' This request carries no fields of its own beyond RequestDataBase.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
#End Region

    End Class

#End Region

#Region "Response Classes"

    ''' <summary>
    ''' The KnownType attribute lets the data contract serializer accept SambaSafetyPassword items
    ''' inside the collection below when reading or writing this response body.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(SambaSafetyPassword))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This collection is never initialized here. When no collection is assigned it is omitted,
        ''' and callers receive Nothing rather than an empty list.
        ''' </summary>
        <DataMember(Name:="SambaSafetyPasswords", EmitDefaultValue:=False)>
        Private m_SambaSafetyPasswords As InsCollection(Of SambaSafetyPassword)

#End Region

#Region "Constructors"
#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The getter and setter pass the field through with no check, so a collection assigned
        ''' here is the one that goes onto the wire.
        ''' </summary>
        Public Property SambaSafetyPasswords As InsCollection(Of SambaSafetyPassword)
            Get
                Return m_SambaSafetyPasswords
            End Get
            Set(ByVal value As InsCollection(Of SambaSafetyPassword))
                m_SambaSafetyPasswords = value
            End Set
        End Property

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' The data contract serializer calls this hook and the two below it before writing, after
        ''' writing and after reading this object. Their bodies are empty, so they change no state.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

#End Region

    ''' <summary>
    ''' The WrapperName sets the element that wraps this message on the wire, and it must match on
    ''' both sides. RequestData above is the body.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSambaSafetyPasswords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' This response carries the ResponseData above, with the WrapperName naming its wire element.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSambaSafetyPasswords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
