' Defines the UpdateFeaturesForPolicyCoverageChanges message pair: the request names a claim by
' ClaimControlId and, optionally, a claimant and a feature number, while the response adds no
' members of its own. A constructor starts both numbers at -1 rather than 0.
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.UpdateFeaturesForPolicyCoverageChanges

#Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' -1 is not the Integer default, so it is written to the message. The serializer does not
        ''' call this constructor when reading, so a member set to 0 by the sender, or missing,
        ''' reads back as 0 rather than -1.
        ''' </summary>
        Public Sub New()
            Me.m_ClaimantNum = -1
            Me.m_ClaimFeatureNum = -1
        End Sub

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                Me.m_ClaimFeatureNum = value
            End Set
        End Property

    End Class

#End Region

#Region "Response Data"

    <DataContract()>
    <KnownType(GetType(Litigation))>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

#End Region

#Region "Request and Response"

    ''' <summary>
    ''' Wraps this file's RequestData through RequestBase; WrapperName names the element that
    ''' encloses the body.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateFeaturesForPolicyCoverageChanges.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="UpdateFeaturesForPolicyCoverageChanges.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
