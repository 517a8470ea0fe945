' Carries a save-attempt enum, a FeatureData object, a financial-category enum and a ValidateOnly
' flag for saving initial transactions. All four are data-contract members with EmitDefaultValue
' off, so an enum at its 0 value, a Nothing FeatureData and a False flag are all left out. The
' receiver then reads those same defaults back. Nothing is created lazily, so a new instance holds
' Nothing for FeatureData until it is set.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveInitialTransactions

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' For an enum, the default is the member whose underlying value is 0; that member is never
        ''' written but still arrives, because the field starts at 0.
        ''' </summary>
        <DataMemberAttribute(Name:="SaveAttempt", EmitDefaultValue:=False)> _
        Private m_SaveAttempt As Enums.Claims.SaveAttempt

        <DataMemberAttribute(Name:="FeatureData", EmitDefaultValue:=False)> _
        Private m_FeatureData As Objects.Claims.Feature.FeatureData

        <DataMemberAttribute(Name:="TransactionCategory", EmitDefaultValue:=False)> _
        Private m_TransactionCategory As Enums.Claims.ClaimFinancialCategory

        ''' <summary>
        ''' Only True is written; False travels as an absent element.
        ''' </summary>
        <DataMemberAttribute(Name:="ValidateOnly", EmitDefaultValue:=False)> _
        Private m_ValidateOnly As Boolean

        Public Sub New()
        End Sub

        Public Property SaveAttempt() As Enums.Claims.SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal value As Enums.Claims.SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        Public Property FeatureData() As Objects.Claims.Feature.FeatureData
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As Objects.Claims.Feature.FeatureData)
                m_FeatureData = value
            End Set
        End Property

        Public Property TransactionCategory() As Enums.Claims.ClaimFinancialCategory
            Get
                Return m_TransactionCategory
            End Get
            Set(ByVal value As Enums.Claims.ClaimFinancialCategory)
                m_TransactionCategory = value
            End Set
        End Property

        Public Property ValidateOnly() As Boolean
            Get
                Return m_ValidateOnly
            End Get
            Set(ByVal value As Boolean)
                m_ValidateOnly = value
            End Set
        End Property
    End Class

End Namespace
