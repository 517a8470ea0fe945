' Links a billing account id to a lead policy id in a serializable InsObject that names
' BillingAccountServiceChargeLeadPolicy in its DataTable attribute. Both properties are set
' through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
    ''' <summary>
    ''' The DataTable attribute passes an empty string as its third argument and then lists
    ''' billingaccount_id, the column behind BillingAccountId.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "BillingAccountServiceChargeLeadPolicy", "", "billingaccount_id")> _
    Public Class BillingAccountServiceChargeLeadPolicy
        Inherits InsObject


#Region " Class Member Declarations "
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        <DataField("billingaccount_id")> _
        Protected m_BillingAccountId As Integer

        ''' <summary>
        ''' An id of 0 is omitted from serialized output and reads back as 0.
        ''' </summary>
        <DataMember(Name:="LeadPolicyId", EmitDefaultValue:=False)> _
        <DataField("lead_policy_id")> _
        Protected m_LeadPolicyId As Integer

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

#End Region

#Region " Class Property Declarations "

        Public Property BillingAccountId() As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property

        Public Property LeadPolicyId() As Integer
            Get
                Return m_LeadPolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_LeadPolicyId, value, "LeadPolicyId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
