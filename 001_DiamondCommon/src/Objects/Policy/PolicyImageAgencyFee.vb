' Holds an agency fee for a policy image as a table-mapped, data-contract-serializable object with
' a renewal version, a fee amount, a percentage flag and a default fee, each written through the
' inherited SetFieldValue.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy
    ''' <summary>
    ''' DataTable lists only policy_id and policyimage_num after the table name, with no unit number
    ''' column, and the class does not implement IPDetObjWithUnitNum.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "PolicyImageAgencyFee", "", "policy_id", "policyimage_num"), _
    DataFieldMissing("pcadded_date", "last_modified_date")> _
    Public Class PolicyImageAgencyFee
        Inherits InsPolicyDetailTableObject

        ''' <summary>
        ''' renewal_ver
        ''' </summary>
        <DataField("renewal_ver")> _
        <DataMember(EmitDefaultValue:=False, Name:="RenewalVersion")> _
        Protected m_RenewalVersion As Integer

        ''' <summary>
        ''' agency_fee_amount
        ''' </summary>
        <DataField("agency_fee_amount")> _
        <DataMember(EmitDefaultValue:=False, Name:="AgencyFeeAmount")> _
        Protected m_AgencyFeeAmount As Decimal

        ''' <summary>
        ''' is_percentage
        ''' </summary>
        <DataField("is_percentage")> _
        <DataMember(EmitDefaultValue:=False, Name:="IsPercentage")> _
       Protected m_IsPercentage As Boolean

        ''' <summary>
        ''' default_fee
        ''' </summary>
        <DataField("default_fee")> _
        <DataMember(EmitDefaultValue:=False, Name:="DefaultFee")> _
       Protected m_DefaultFee As Decimal

        ''' <summary>
        ''' With no string fields there are no serialization callbacks; EmitDefaultValue False drops
        ''' a zero RenewalVersion, zero amounts and a False IsPercentage, and they read back as
        ''' those same defaults.
        ''' </summary>
        Public Property RenewalVersion() As Integer
            Get
                Return m_RenewalVersion
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_RenewalVersion, Value, "RenewalVersion", True)
            End Set
        End Property

        Public Property AgencyFeeAmount() As Decimal
            Get
                Return m_AgencyFeeAmount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_AgencyFeeAmount, Value, "AgencyFeeAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' IsPercentage is stored next to AgencyFeeAmount, but nothing in this class combines the
        ''' two.
        ''' </summary>
        Public Property IsPercentage() As Boolean
            Get
                Return m_IsPercentage
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_IsPercentage, Value, "IsPercentage", True)
            End Set
        End Property

        Public Property DefaultFee() As Decimal
            Get
                Return m_DefaultFee
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_DefaultFee, Value, "DefaultFee", True)
            End Set
        End Property

    End Class


End Namespace
