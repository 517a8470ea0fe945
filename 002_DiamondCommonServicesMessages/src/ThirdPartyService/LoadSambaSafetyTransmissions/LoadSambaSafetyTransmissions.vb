Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadSambaSafetyTransmissions

#Region "Request Classes"

    ''' <summary>
    ''' The caller fills PolicyId in this body to ask for the transmissions that belong to one
    ''' policy.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' A PolicyId of 0 is not written to the message. The receiver reads 0 whether it was sent
        ''' or left unset.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

#End Region

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Int32 and the field's Integer are the same type, so the value passes through unchanged.
        ''' No range check is made: any nonzero value, including a negative one, is written to the
        ''' message, and only 0 is left out.
        ''' </summary>
        Public Property PolicyId As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property
#End Region

    End Class

#End Region

#Region "Response Classes"

    ''' <summary>
    ''' The KnownType attribute lets SambaSafetyTransmission items in the collection below be
    ''' serialized and deserialized as part of this response.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(SambaSafetyTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This collection is not initialized. If nothing is assigned it is omitted from the
        ''' message, and callers must handle Nothing.
        ''' </summary>
        <DataMember(Name:="SambaSafetyTransmissions", EmitDefaultValue:=False)>
        Private m_SambaSafetyTransmissions As InsCollection(Of SambaSafetyTransmission)

#End Region

#Region "Constructors"
#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Both accessors pass the field straight through, with no copy or null check.
        ''' </summary>
        Public Property SambaSafetyTransmissions As InsCollection(Of SambaSafetyTransmission)
            Get
                Return m_SambaSafetyTransmissions
            End Get
            Set(ByVal value As InsCollection(Of SambaSafetyTransmission))
                m_SambaSafetyTransmissions = value
            End Set
        End Property

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' The data contract serializer calls these three hooks around writing and after reading.
        ''' All three are empty, so serialization relies only on the DataMember settings.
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
    ''' This message contract wraps RequestData under the wrapper name given here, which both client
    ''' and service must share.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSambaSafetyTransmissions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' This message contract pairs with the request above and returns ResponseData under its own
    ''' wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSambaSafetyTransmissions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
