' Messages for updating a claim feature. RequestData identifies the feature by a claim control id,
' a claimant number and a claim feature number, and ResponseData returns Success. All three ids
' are Integers with EmitDefaultValue:=False, so any id left at zero is not sent and reads as zero
' on the receiving side. Request and Response wrap the data under the UpdateFeature wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.UpdateFeature
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer
        ''' <summary>
        ''' Both the property name and the wire name are ClaimFeatureNum, unlike the FeatureNum
        ''' member of the notify-underwriting request.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.Claimant.Litigation))>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class
    <MessageContract(WrapperName:="UpdateFeature.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateFeature.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
