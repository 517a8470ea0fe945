' Defines the address verification response: ResponseData returns third-party data, a collection
' of Address objects, and flags for whether verification was attempted and whether the service
' failed, wrapped by Response for the reply.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.PitneyBowesVerifyAddress

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
        Private m_ThirdPartyData As ThirdPartyData

        ''' <summary>
        ''' Though singular in name, this member is a collection of addresses.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As InsCollection(Of Objects.Address)

        ''' <summary>
        ''' Both flags are omitted when False, so a response that lacks them reads as not attempted
        ''' and no failure.
        ''' </summary>
        <DataMember(Name:="AttemptedVerify", EmitDefaultValue:=False)>
        Private m_AttemptedVerify As Boolean

        <DataMember(Name:="ServiceFailure", EmitDefaultValue:=False)>
        Private m_ServiceFailure As Boolean

        Public Property ThirdPartyData As ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(ByVal value As ThirdPartyData)
                m_ThirdPartyData = value
            End Set
        End Property

        Public Property Address As InsCollection(Of Objects.Address)
            Get
                ' Returns an empty collection rather than Nothing when no addresses were set or
                ' received.
                If m_Address Is Nothing Then m_Address = New InsCollection(Of Objects.Address)()
                Return m_Address
            End Get
            Set(ByVal value As InsCollection(Of Objects.Address))
                m_Address = value
            End Set
        End Property

        Public Property AttemptedVerify As Boolean
            Get
                Return m_AttemptedVerify
            End Get
            Set(ByVal value As Boolean)
                m_AttemptedVerify = value
            End Set
        End Property

        Public Property ServiceFailure As Boolean
            Get
                Return m_ServiceFailure
            End Get
            Set(ByVal value As Boolean)
                m_ServiceFailure = value
            End Set
        End Property

        ''' <summary>
        ''' These three callbacks have empty bodies, so serialization writes and reads the fields
        ''' without adjustment.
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

    End Class

    ''' <summary>
    ''' Response adds nothing beyond binding ResponseData to ResponseBase.
    ''' </summary>
    <MessageContract(WrapperName:="PitneyBowesVerifyAddress.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
