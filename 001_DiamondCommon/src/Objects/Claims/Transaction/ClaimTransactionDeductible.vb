Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Transaction
    ''' <summary>
    ''' A deductible applied to a claim transaction.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimTransactionDeductible", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimTransactionDeductible", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "claimtransaction_num", "claimtransactiondeductible_num")>
    Public Class ClaimTransactionDeductible
        Inherits InsObject

        ''' <summary>
        ''' This column and the next three are, in the same order, the first four key columns listed
        ''' in the class's DataTable attribute. Together they name the claim transaction that this
        ''' deductible belongs to.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num")>
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' This is the only key column beyond the four transaction columns. Two deductibles on the
        ''' same transaction must therefore differ in this number to stay distinct rows.
        ''' </summary>
        <DataField("claimtransactiondeductible_num")>
        <DataMember(Name:="ClaimTransactionDeductibleNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionDeductibleNum As Integer
        ''' <summary>
        ''' EmitDefaultValue False means an Amount of exactly 0 is dropped from serialized output,
        ''' and the receiver reads 0 either way. No sign or range check is made, so a negative
        ''' deductible is stored as given.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        ''' <summary>
        ''' The getters return their fields as stored. Every setter passes its own property name as
        ''' a literal plus True to SetFieldValue, and a new property here should follow the same
        ''' call shape.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property ClaimTransactionDeductibleNum As Integer
            Get
                Return m_ClaimTransactionDeductibleNum
            End Get
            Set(value As Integer)
                ' The value is passed through unchanged. Nothing in this class hands out the next
                ' free number or checks for duplicates.
                SetFieldValue(m_ClaimTransactionDeductibleNum, value, "ClaimTransactionDeductibleNum", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                ' The Decimal is passed on without rounding or scaling.
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

    End Class
End Namespace
