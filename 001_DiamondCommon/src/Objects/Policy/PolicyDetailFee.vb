' Holds one fee row of a policy image, with its id, an amount and a full-term amount. It maps to a
' table through DataField and to a data contract through DataMember. Each setter passes the change
' to SetFieldValue with the property name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PolicyImageDetailFees", "", New String() {"policy_id", "policyimage_num", "policydetailfees_id"})>
    <DataFieldMissing("detailstatuscode_id", "pcadded_date", "added_date")>
    Public Class PolicyDetailFee
        Inherits InsPolicyDetailTableObject

#Region "Private Member Declarations"
        ''' <summary>
        ''' Has no initializer, and PolicyDetailFeeId's getter does not create one. It therefore
        ''' stays Nothing until it is set or loaded, unlike the lazily created ids in the
        ''' neighboring classes.
        ''' </summary>
        <DataField("policydetailfees_id")>
        <DataMember(Name:="PolicyDetailFeeId", EmitDefaultValue:=False)>
        Protected m_PolicyDetailFeeId As IdValue

        ''' <summary>
        ''' Because EmitDefaultValue is False, an amount of 0 is left out of serialized output and
        ''' comes back as 0 when read.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        <DataField("fullterm_amount")>
        <DataMember(Name:="FulltermAmount", EmitDefaultValue:=False)>
        Protected m_FulltermAmount As Decimal

#End Region

        Public Property PolicyDetailFeeId As IdValue
            Get
                Return m_PolicyDetailFeeId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PolicyDetailFeeId, value, "PolicyDetailFeeId", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return Me.m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property FulltermAmount As Decimal
            Get
                Return Me.m_FulltermAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FulltermAmount, value, "FulltermAmount", True)
            End Set
        End Property

    End Class
End Namespace
