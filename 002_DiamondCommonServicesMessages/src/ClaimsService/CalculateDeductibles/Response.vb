' Defines the WCF message pair for calculating deductibles. The request points at a position with
' a claim control Id, a claimant number and a feature number. The response returns a collection of
' ClaimTransactionDeductible items. Request and Response only bind these data classes to
' RequestBase and ResponseBase under the CalculateDeductibles wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Objects

Namespace ClaimsService.CalculateDeductibles

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The three integers travel together as one key. Any of them that is 0 is left out of the
        ''' message and arrives as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
        Private m_FeatureNum As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property


        Public Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return Me.m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.m_FeatureNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' CalculateDeductibles Response Data
    ''' </summary>
    <DataContract(),
    KnownType(GetType(ClaimTransactionDeductible))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "
        ''' <summary>
        ''' No constructor or initializer creates this collection, so it is Nothing until the
        ''' service assigns one. A Nothing collection is not written, so the client's Deductibles is
        ''' Nothing too.
        ''' </summary>
        <DataMember(Name:="Deductibles", EmitDefaultValue:=False)>
        Private m_Deductibles As InsCollection(Of ClaimTransactionDeductible)
#End Region

#Region " Public Properties "
        Public Property Deductibles() As InsCollection(Of ClaimTransactionDeductible)
            Get
                Return Me.m_Deductibles
            End Get
            Set(ByVal value As InsCollection(Of ClaimTransactionDeductible))
                Me.m_Deductibles = value
            End Set
        End Property
#End Region

#Region " Construction/Destruction "
        ''' <summary>
        ''' The constructor does not create Deductibles.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Request for CalculateDeductibles.
    ''' </summary>
    <MessageContract(WrapperName:="CalculateDeductibles.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response for CalculateDeductibles.
    ''' </summary>
    <MessageContract(WrapperName:="CalculateDeductibles.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
