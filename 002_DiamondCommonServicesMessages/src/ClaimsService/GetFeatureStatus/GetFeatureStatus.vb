' Messages for asking the status of one feature on a claim. The request names the feature by three
' integers taken together: the claim control id, the claimant number and the feature number. The
' response returns one value of the shared ClaimFeatureStatus enum, and Request and Response wrap
' these payloads through the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.GetFeatureStatus

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' All three keys use EmitDefaultValue False, so any key left at 0 is not sent and arrives
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal Value As Integer)
                m_FeatureNum = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' An enum at its default, the member whose underlying value is 0, is not written. The
        ''' reader then holds that same member, so it cannot tell a sent default from an absent one.
        ''' </summary>
        <DataMember(Name:="FeatureStatus", EmitDefaultValue:=False)>
        Private m_FeatureStatus As Diamond.Common.Enums.Claims.ClaimFeatureStatus

        Public Property FeatureStatus() As Diamond.Common.Enums.Claims.ClaimFeatureStatus
            Get
                Return m_FeatureStatus
            End Get
            Set(ByVal Value As Diamond.Common.Enums.Claims.ClaimFeatureStatus)
                m_FeatureStatus = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetFeatureStatus.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetFeatureStatus.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
