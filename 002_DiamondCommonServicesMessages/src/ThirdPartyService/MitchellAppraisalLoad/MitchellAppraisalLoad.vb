' Defines the messages for loading appraisal screen data. The request identifies a claim control
' record and a vehicle number on it, and the response returns a screen data object. The request
' registers the insured and vehicle claim types as known types even though its own members are
' integers, and the response registers the screen data type. RequestBase and ResponseBase wrap
' both payloads as WCF messages.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.MitchellAppraisalLoad
    ''' <summary>
    ''' These known types let the serializer accept those types anywhere in the request's object
    ''' graph, though no member declared here uses them.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Claims.ClaimControlInsured.ClaimControlInsured))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlVehicle))>
    Public Class RequestData
        Inherits RequestDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' An ID of 0 is omitted from the message and read back as 0.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicleNum As Integer

        ''' <summary>
        ''' The same default rule applies: a vehicle number of 0 is not sent, so the receiver cannot
        ''' tell 0 from unset.
        ''' </summary>
        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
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

    <DataContract()>
    <KnownType(GetType(Objects.ThirdParty.MitchellAppraisalScreenData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="MitchellAppraisalScreenData", EmitDefaultValue:=False)>
        Private m_MitchellAppraisalScreenData As Objects.ThirdParty.MitchellAppraisalScreenData

        ''' <summary>
        ''' This is Nothing until the service assigns it, and a Nothing value is left out of the
        ''' reply, so callers should check for Nothing.
        ''' </summary>
        Public Property MitchellAppraisalScreenData() As Objects.ThirdParty.MitchellAppraisalScreenData
            Get
                Return m_MitchellAppraisalScreenData
            End Get
            Set(ByVal value As Objects.ThirdParty.MitchellAppraisalScreenData)
                m_MitchellAppraisalScreenData = value
            End Set
        End Property

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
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
    ''' This is the request wrapper name for this operation, and RequestBase supplies the body with
    ''' RequestData as its payload.
    ''' </summary>
    <MessageContract(WrapperName:="MitchellAppraisalLoad.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' This is the response counterpart, with ResponseData as the payload.
    ''' </summary>
    <MessageContract(WrapperName:="MitchellAppraisalLoad.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
