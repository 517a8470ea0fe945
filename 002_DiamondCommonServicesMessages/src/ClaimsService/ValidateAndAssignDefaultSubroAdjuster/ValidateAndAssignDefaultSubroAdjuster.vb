' Contracts for the ValidateAndAssignDefaultSubroAdjuster call. The request names a claim control
' id, claimant number and feature number plus an Assign flag. The response adds no fields to
' ResponseDataBase. DiamondValidation is registered as a known type on the request.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace ClaimsService.ValidateAndAssignDefaultSubroAdjuster
    <DataContract()>
    <KnownType(GetType(DiamondValidation))>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer
        ''' <summary>
        ''' Assign defaults to False and is omitted when False, so a request that never sets it
        ''' arrives as False.
        ''' </summary>
        <DataMember(Name:="Assign", EmitDefaultValue:=False)>
        Private m_Assign As Boolean

        Public Sub New()

        End Sub

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property
        Public Property Assign() As Boolean
            Get
                Return m_Assign
            End Get
            Set(ByVal value As Boolean)
                m_Assign = value
            End Set
        End Property
        ''' <summary>
        ''' This hook runs before the serializer fills the fields, and its body is empty. Because
        ''' constructors are not run during deserialization, this is where field defaults would have
        ''' to be set if any were added.
        ''' </summary>
        <OnDeserializing()>
        Friend Sub OnDeserializingMethod(context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' Only the inherited ResponseDataBase members travel in the reply.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

    End Class

    <MessageContract(WrapperName:="ValidateAndAssignDefaultSubroAdjuster.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ValidateAndAssignDefaultSubroAdjuster.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
