' TransactionKey is a data-contract object that carries four integer identifiers and an effective
' date. It has no DataTable or DataField attributes, so it is serialized but not mapped to table
' columns. Each setter hands its field, the value and its property name to the inherited
' SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Common

Namespace Objects.Claims.Transaction
    <Serializable()>
    <DataContract(Name:="ClaimTransactionTransactionKey", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class TransactionKey
        Inherits InsObject

        Sub New()
        End Sub

#Region "Fields"

        ''' <summary>
        ''' With EmitDefaultValue False, a zero in any of the four integers is left out of the
        ''' written data and reads back as zero.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer

        ''' <summary>
        ''' No serialization callbacks exist in this class, so nothing converts this date between
        ''' its empty and nothing forms around a read or write, as the payee classes do for theirs.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

#End Region

#Region "Properties"

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the field as it stands, so it does not create a date on first read
        ''' the way Payee creates its reference members.
        ''' </summary>
        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
