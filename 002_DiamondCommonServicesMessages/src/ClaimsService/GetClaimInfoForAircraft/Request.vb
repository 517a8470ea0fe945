' Defines the message pair for a claims-service call that sends a policy id and image number and
' returns a list of ClaimListData entries. RequestData and ResponseData hold the values as data
' contract members. Request and Response wrap them as message contracts through the generic bases.
' ResponseData also declares serialization callbacks, which the serializer invokes before and
' after writing and after reading.
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims.Payee
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.List

Namespace ClaimsService.GetClaimInfoForAircraft
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both integers are omitted from the message when 0, and the service then reads them as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    '' -------------------------------------------------------------------------------------------------------
    '' Response
    '' -------------------------------------------------------------------------------------------------------
    <System.Runtime.Serialization.DataContract()> _
    <KnownType(GetType(ClaimListData))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The class-level KnownType registers ClaimListData for the serializer. When the service
        ''' leaves this list Nothing, the element is dropped and the client gets Nothing rather than
        ''' an empty collection, so check it before iterating.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimsList", EmitDefaultValue:=False)> _
        Private m_ClaimsList As InsCollection(Of ClaimListData)
        Public Property ClaimsList() As InsCollection(Of ClaimListData)
            Get
                Return m_ClaimsList
            End Get
            Set(ByVal value As InsCollection(Of ClaimListData))
                m_ClaimsList = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer finds these callbacks by their attributes, so their names are free. Each
        ''' must take one StreamingContext and return nothing, and code placed here runs before
        ''' every write of the response.
        ''' </summary>
        < _
        OnSerializing() _
        > _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Runs after the response has been written, so changes made here do not reach that
        ''' message.
        ''' </summary>
        < _
        OnSerialized() _
        > _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        ''' <summary>
        ''' Runs after all members are read, so it sees ClaimsList exactly as received, including
        ''' Nothing when the element was omitted.
        ''' </summary>
        < _
        OnDeserialized() _
        > _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <remarks>CS1059</remarks>
    <System.ServiceModel.MessageContract(WrapperName:="GetClaimInfoForAircraft.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <remarks>CS1060</remarks>
    <System.ServiceModel.MessageContract(WrapperName:="GetClaimInfoForAircraft.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
