' Holds one agency's default fee settings as a serializable record. It stores a fee amount, a flag
' marking the fee as a percentage, a maximum amount, a New and a Ren pair of effective and
' expiration dates, and a CompanyStateLobId. Every property setter passes its value to the
' inherited SetFieldValue along with the property name. The class only stores these values; no
' member here computes or caps a fee.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "AgencyDefaultFee", "", "agency_id", "new_effective_date", "new_expiration_date", "ren_effective_date", "ren_expiration_date", "companystatelob_id")>
Public Class AgencyDefaultFee
    Inherits InsObject

#Region "Fields"

    ''' <summary>
    ''' Because EmitDefaultValue is False, an AgencyId of 0 is left out of serialized data. Data
    ''' contract deserialization does not run the constructor, so a missing member stays 0 on the
    ''' receiving side.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    <DataField("agency_id")>
    Protected m_AgencyId As Integer
    ''' <summary>
    ''' Identity of the agency.
    ''' </summary>
    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)

            ' Every setter in this class passes True as the last SetFieldValue argument.
            Me.SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    ''' <summary>
    ''' A zero fee is the Decimal default, so it is omitted on serialization and reads back as 0.
    ''' Nothing here keeps the value non-negative or below MaximumDefaultFeeAmount.
    ''' </summary>
    <DataMember(Name:="DefaultFee", EmitDefaultValue:=False)>
    <DataField("default_fee")>
    Protected m_DefaultFee As Decimal
    Public Property DefaultFee() As Decimal
        Get
            Return m_DefaultFee
        End Get
        Set(ByVal value As Decimal)

            Me.SetFieldValue(m_DefaultFee, value, "DefaultFee", True)
        End Set
    End Property

    ''' <summary>
    ''' False is the default, so it is not emitted. The flag is stored independently of DefaultFee,
    ''' which this class never rescales.
    ''' </summary>
    <DataMember(Name:="IsPercentage", EmitDefaultValue:=False)>
    <DataField("is_percentage")>
    Protected m_IsPercentage As Boolean
    Public Property IsPercentage() As Boolean
        Get
            Return m_IsPercentage
        End Get
        Set(ByVal value As Boolean)

            Me.SetFieldValue(m_IsPercentage, value, "IsPercentage", True)
        End Set
    End Property

    <DataMember(Name:="MaximumDefaultFeeAmount", EmitDefaultValue:=False)>
    <DataField("maximum_default_fee_amount")>
    Protected m_MaximumDefaultFeeAmount As Decimal
    Public Property MaximumDefaultFeeAmount() As Decimal
        Get
            Return m_MaximumDefaultFeeAmount
        End Get
        Set(ByVal value As Decimal)

            Me.SetFieldValue(m_MaximumDefaultFeeAmount, value, "MaximumDefaultFeeAmount", True)
        End Set
    End Property

    ''' <summary>
    ''' An unset Date is Date.MinValue, so it is omitted on serialization and comes back as
    ''' Date.MinValue. No check here orders the effective date before the expiration date.
    ''' </summary>
    <DataMember(Name:="NewEffectiveDate", EmitDefaultValue:=False)>
    <DataField("new_effective_date")>
    Protected m_NewEffectiveDate As Date
    Public Property NewEffectiveDate() As Date
        Get
            Return m_NewEffectiveDate
        End Get
        Set(ByVal value As Date)

            Me.SetFieldValue(m_NewEffectiveDate, value, "NewEffectiveDate", True)
        End Set
    End Property

    <DataMember(Name:="NewExpirationDate", EmitDefaultValue:=False)>
    <DataField("new_expiration_date")>
    Protected m_NewExpirationDate As Date
    Public Property NewExpirationDate() As Date
        Get
            Return m_NewExpirationDate
        End Get
        Set(ByVal value As Date)

            Me.SetFieldValue(m_NewExpirationDate, value, "NewExpirationDate", True)
        End Set
    End Property

    ''' <summary>
    ''' The Ren pair is kept apart from the New pair, and no member relates the two ranges.
    ''' </summary>
    <DataMember(Name:="RenEffectiveDate", EmitDefaultValue:=False)>
    <DataField("ren_effective_date")>
    Protected m_RenEffectiveDate As Date
    Public Property RenEffectiveDate() As Date
        Get
            Return m_RenEffectiveDate
        End Get
        Set(ByVal value As Date)

            Me.SetFieldValue(m_RenEffectiveDate, value, "RenEffectiveDate", True)
        End Set
    End Property

    <DataMember(Name:="RenExpirationDate", EmitDefaultValue:=False)>
    <DataField("ren_expiration_date")>
    Protected m_RenExpirationDate As Date
    Public Property RenExpirationDate() As Date
        Get
            Return m_RenExpirationDate
        End Get
        Set(ByVal value As Date)

            Me.SetFieldValue(m_RenExpirationDate, value, "RenExpirationDate", True)
        End Set
    End Property

    ''' <summary>
    ''' The DataTable attribute's trailing column list names companystatelob_id, agency_id and the
    ''' four date columns, but none of the three fee columns.
    ''' </summary>
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
    <DataField("companystatelob_id")>
    Protected m_CompanyStateLobId As Integer
    Public Property CompanyStateLobId() As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(ByVal value As Integer)

            Me.SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
        End Set
    End Property

#End Region

    Sub New()

    End Sub

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub

End Class
End Namespace
