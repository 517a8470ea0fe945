' Stores an installment percentage for one combination of policy, renewal version and billing
' charges/credits type, and carries an IStatusCode status alongside it. It is tagged with the
' BillingInstallmentPercentage table under Connection_Company. Percentage is a Decimal, so a value
' such as 33.3333 keeps its exact digits. Each property routes writes through SetFieldValue with
' its own name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing


    ''' <summary>
    ''' The key array lists policy_id, renewal_ver and billingchargescreditstype_id, so all three
    ''' columns together name the key fields rather than any one of them.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "BillingInstallmentPercentage", "", New String() {"policy_id", "renewal_ver", "billingchargescreditstype_id"})> _
    Public Class InstallmentPercentage
        Inherits InsTableObject
        Implements Interfaces.IStatusCode

#Region "Class Fields"

        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("percentage")> _
        <DataMember(Name:="Percentage", EmitDefaultValue:=False)> _
        Protected m_Percentage As Decimal

        <DataField("billingchargescreditstype_id")> _
        <DataMember(Name:="BillingChargesCreditsTypeID", EmitDefaultValue:=False)> _
        Protected m_BillingChargesCreditsTypeID As Integer

        <DataField("renewal_ver")> _
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
        Protected m_RenewalVer As Integer

        ''' <summary>
        ''' StatusCode has a DataMember but no DataField. It travels in the serialized contract but
        ''' carries no data-field name, unlike the four fields above.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> _
        Protected m_StatusCode As Integer

#End Region

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property Percentage() As Decimal
            Get
                Return m_Percentage
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Percentage, value, "Percentage")
            End Set
        End Property

        Public Property BillingChargesCreditsTypeID() As Int32
            Get
                Return m_BillingChargesCreditsTypeID
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingChargesCreditsTypeID, value, "BillingChargesCreditsTypeID")
            End Set
        End Property

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_RenewalVer, value, "RenewalVer")
            End Set
        End Property

#Region "Interface Implementations"

        ''' <summary>
        ''' Implements IStatusCode.StatusCode through the same SetFieldValue path as the other
        ''' properties, under the name StatusCode.
        ''' </summary>
        Public Property StatusCode As Integer Implements Interfaces.IStatusCode.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StatusCode, value, "StatusCode")
            End Set
        End Property

#End Region

        ''' <summary>
        ''' All three callbacks have empty bodies, so serialization changes no field. A zero
        ''' Percentage, id or status is simply omitted on write and reads back as zero.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class
End Namespace
