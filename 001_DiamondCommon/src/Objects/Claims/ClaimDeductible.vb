' Holds one deductible record of a claim, both as a row of the ClaimDeductible table on the
' company connection and as a data-contract object. Each protected field carries a DataField
' column name and a DataMember wire name. Each public property reads its field directly and writes
' through SetFieldValue with the property name, so the stored row, the serialized form and the
' property all refer to the same field.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    ''' <summary>
    ''' The key columns are claimcontrol_id and claimdeductible_num, so a row is identified by the
    ''' pair, and two deductibles on the same claim differ only by their number.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimDeductible"), Serializable()>
    <DataTable("connection_company",
               "ClaimDeductible",
               "",
               New String() {"claimcontrol_id", "claimdeductible_num"})>
    Public Class ClaimDeductible
        Inherits InsObject

#Region "Protected Members"

        ''' <summary>The control id of the claim (unique within the scope of a system 
        ''' and company)</summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32

        ''' <summary>Autonumber value to uniquely identify you on this claim</summary>
        <DataField("claimdeductible_num")>
        <DataMember(Name:="ClaimDeductibleNum", EmitDefaultValue:=False)>
        Protected m_ClaimDeductibleNum As Int32

        ''' <summary>The deductible amount</summary>
        <DataField("deductible_amount")>
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)>
        Protected m_DeductibleAmount As Decimal

        ''' <summary>
        ''' With EmitDefaultValue off, a type id of zero is left out of the serialized output and
        ''' reads back as zero, so zero and unset look the same on the wire.
        ''' </summary>
        <DataField("claimdeductibletype_id")>
        <DataMember(Name:="ClaimDeductibleTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimDeductibleTypeId As Int32


        ''' <summary>The deductible amount applied</summary>
        <DataField("deductible_applied_amount")>
        <DataMember(Name:="DeductibleAppliedAmount", EmitDefaultValue:=False)>
        Protected m_DeductibleAppliedAmount As Decimal

        ''' <summary>The current deductible remaining</summary>
        <DataField("deductible_available_amount")>
        <DataMember(Name:="DeductibleAvailableAmount", EmitDefaultValue:=False)>
        Protected m_DeductibleAvailableAmount As Decimal

#End Region

#Region "Public Properties"
        ''' <summary>The control id of the claim (unique within the scope of a system 
        ''' and company)</summary>
        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                ' The string passed to SetFieldValue matches the property and DataMember name, and
                ' this holds for every setter below; keep them equal when renaming.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        ''' <summary>Autonumber value to uniquely identify you on this claim</summary>
        Public Property ClaimDeductibleNum As Int32
            Get
                Return m_ClaimDeductibleNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimDeductibleNum, value, "ClaimDeductibleNum")
            End Set
        End Property

        Public Property DeductibleAmount As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_DeductibleAmount, value, "DeductibleAmount")
            End Set
        End Property

        'Associated type table claimDeductibleType stores possibilities

        Public Property ClaimDeductibleTypeId As Int32
            Get
                Return m_ClaimDeductibleTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimDeductibleTypeId, value, "ClaimDeductibleTypeId")
            End Set
        End Property

        ''' <summary>
        ''' The amounts are Decimal, so cents are kept exactly. An amount of 0 is omitted on the
        ''' wire and comes back as 0 after deserializing.
        ''' </summary>
        Public Property DeductibleAppliedAmount As Decimal
            Get
                Return m_DeductibleAppliedAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_DeductibleAppliedAmount, value, "DeductibleAppliedAmount")
            End Set
        End Property

        Public Property DeductibleAvailableAmount As Decimal
            Get
                Return m_DeductibleAvailableAmount
            End Get
            Set(ByVal value As Decimal)
                ' Nothing here checks the amounts, so a negative value, or an available amount
                ' larger than DeductibleAmount, is stored as given.
                SetFieldValue(m_DeductibleAvailableAmount, value, "DeductibleAvailableAmount")

            End Set
        End Property


#End Region


    End Class
End Namespace
