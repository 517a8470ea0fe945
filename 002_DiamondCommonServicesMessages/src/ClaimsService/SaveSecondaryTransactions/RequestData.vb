' Has the same four members and wire names as the SaveInitialTransactions request: a save-attempt
' enum, FeatureData, a financial-category enum and ValidateOnly. Each is omitted at its default
' value (the 0 enum member, Nothing, False), and the receiver reads that default back. No
' serialization hooks run, so values pass through exactly as set.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.SaveSecondaryTransactions

    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The enum member with underlying value 0 is the default here; it is never written but
        ''' still arrives, because the field starts at 0.
        ''' </summary>
        <DataMemberAttribute(Name:="SaveAttempt", EmitDefaultValue:=False)> _
        Private m_SaveAttempt As Enums.Claims.SaveAttempt

        <DataMemberAttribute(Name:="FeatureData", EmitDefaultValue:=False)> _
        Private m_FeatureData As Objects.Claims.Feature.FeatureData

        <DataMemberAttribute(Name:="TransactionCategory", EmitDefaultValue:=False)> _
        Private m_TransactionCategory As Enums.Claims.ClaimFinancialCategory

        ''' <summary>
        ''' Only True is sent; an absent element reads as False.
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
