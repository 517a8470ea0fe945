' Pairs a billing account id with a policy id in a serializable InsObject. Each field carries a
' DataField column name and a DataMember contract name and is set through the inherited
' SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
    ''' <summary>
    ''' Carries DataField column names but, unlike BillingAccountServiceChargeLeadPolicy, has no
    ''' DataTable attribute naming a table.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BillingAccountLobOrderPolicyLink
        Inherits InsObject


#Region " Class Member Declarations "
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        <DataField("billingaccount_id")> _
        Protected m_BillingAccountId As Integer

        ''' <summary>
        ''' An id of 0 in either field is omitted from serialized output and is read back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        <DataField("policy_Id")> _
        Protected m_PolicyId As Integer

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

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
#End Region

    End Class
End Namespace
