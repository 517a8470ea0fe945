' Defines the messages for saving an ACD appraisal request on a claim. The request carries the
' appraisal object, the claim id and vehicle number, the policy id and image number, and two
' flags. The response returns an appraisal request object. SaveOnly starts as True on objects
' built with New, so a caller must set it to False to change that default.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimAppraisalACD

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="ACDAppraisalRequest", EmitDefaultValue:=False)>
        Private m_ACDAppraisalRequest As Objects.Claims.Appraisal.ACDAppraisalRequest

        ''' <summary>
        ''' EmitDefaultValue compares against the Boolean default False, not against this True
        ''' initializer. True is written and False is omitted. On reading, the initializer does not
        ''' run, so a missing element gives False and both values survive a round trip.
        ''' </summary>
        <DataMember(Name:="SaveOnly", EmitDefaultValue:=False)>
        Private m_SaveOnly As Boolean = True 'this makes the ACD update service save but not send to ACD

        ''' <summary>
        ''' IsLossNotice defaults to False and is written only when True.
        ''' </summary>
        <DataMember(Name:="IsLossNotice", EmitDefaultValue:=False)>
        Private m_IsLossNotice As Boolean

        ''' <summary>
        ''' Each id and number below is an Int32 and is dropped from the message when 0.
        ''' </summary>
        <DataMember(Name:="ClaimId", EmitDefaultValue:=False)>
        Private m_ClaimId As Int32

        <DataMember(Name:="ClaimVehicleNum", EmitDefaultValue:=False)>
        Private m_ClaimVehicleNum As Int32

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32

#Region "Public Properties"

        ''' <summary>
        ''' Represents ACD Appraisal Request
        ''' </summary>
        Public Property ACDAppraisalRequest As Objects.Claims.Appraisal.ACDAppraisalRequest
            Get
                Return m_ACDAppraisalRequest
            End Get
            Set(value As Objects.Claims.Appraisal.ACDAppraisalRequest)
                m_ACDAppraisalRequest = value
            End Set
        End Property

        Public Property SaveOnly As Boolean
            Get
                Return m_SaveOnly
            End Get
            Set(value As Boolean)
                m_SaveOnly = value
            End Set
        End Property

        Public Property IsLossNotice As Boolean
            Get
                Return m_IsLossNotice
            End Get
            Set(value As Boolean)
                m_IsLossNotice = value
            End Set
        End Property

        Public Property ClaimId As Int32
            Get
                Return m_ClaimId
            End Get
            Set(value As Int32)
                m_ClaimId = value
            End Set
        End Property

        Public Property ClaimVehicleNum As Int32
            Get
                Return m_ClaimVehicleNum
            End Get
            Set(value As Int32)
                m_ClaimVehicleNum = value
            End Set
        End Property

        Public Property PolicyId As Int32
            Get
                Return m_PolicyId
            End Get
            Set(value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Int32)
                m_PolicyImageNum = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' The response carries its own ACDAppraisalRequest field, separate from the request's, and
        ''' a Nothing value is left out of the reply.
        ''' </summary>
        <DataMember(Name:="ACDAppraisalRequest", EmitDefaultValue:=False)>
        Private m_ACDAppraisalRequest As Objects.Claims.Appraisal.ACDAppraisalRequest

#Region "Public Properties"
        Public Property ACDAppraisalRequest As Objects.Claims.Appraisal.ACDAppraisalRequest
            Get
                Return m_ACDAppraisalRequest
            End Get
            Set(value As Objects.Claims.Appraisal.ACDAppraisalRequest)
                m_ACDAppraisalRequest = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' WrapperName fixes the name of the body wrapper element, so changing it changes the wire
    ''' contract.
    ''' </summary>
    <MessageContract(WrapperName:="SaveClaimAppraisalACD.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveClaimAppraisalACD.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
