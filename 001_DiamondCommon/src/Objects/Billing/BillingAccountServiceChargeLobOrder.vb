' Holds one row tying a billing account, a policy and its image number, a lead policy and a line
' of business to an order position and an installment count. Every field is tagged with both a
' data-field name and a data-contract member name. Each getter returns its protected field
' directly, and each setter sends the new value through the inherited SetFieldValue with the
' property's name. Because the fields are Protected, subclasses can read or assign them without
' that call. No property depends on another, and the properties need no particular call order.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.Billing

    ''' <summary>
    ''' Every member uses EmitDefaultValue:=False, so a zero id or count is left out of the
    ''' serialized form and reads back as zero; a written zero and an omitted member give the same
    ''' result.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BillingAccountServiceChargeLobOrder
        Inherits InsObject

#Region "Class Fields"

        <DataField("billingaccount_id")> _
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
        Protected m_BillingAccountId As Integer

        <DataField("policy_Id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer


        <DataField("policyimage_num")> _
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer


        <DataField("lead_policy_id")> _
        <DataMember(Name:="LeadPolicyId", EmitDefaultValue:=False)> _
        Protected m_LeadPolicyId As Integer

        <DataField("lob_id")> _
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        ''' <summary>
        ''' Stored as a Byte, so the order position ranges from 0 to 255. The contract name LobOrder
        ''' differs from the data-field name order.
        ''' </summary>
        <DataField("order")> _
        <DataMember(Name:="LobOrder", EmitDefaultValue:=False)> _
        Protected m_LobOrder As Byte

        <DataField("numinstalls")> _
        <DataMember(Name:="NumInstalls", EmitDefaultValue:=False)>
        Protected m_NumInstalls As Integer


#End Region


        Public Property BillingAccountId() As Int32
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_BillingAccountId, value, "BillingAccountId")
            End Set
        End Property

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property

        Public Property LeadPolicyId() As Int32
            Get
                Return m_LeadPolicyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_LeadPolicyId, value, "LeadPolicyId")
            End Set
        End Property

        Public Property LobId() As Int32
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_LobId, value, "LobId")
            End Set
        End Property

        Public Property LobOrder() As Byte
            Get
                Return m_LobOrder
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_LobOrder, value, "LobOrder")
            End Set
        End Property


        Public Property NumInstalls() As Int32
            Get
                Return m_NumInstalls
            End Get
            Set(ByVal value As Int32)
                ' Unlike the other setters, this call passes no type argument; Integer is inferred
                ' from m_NumInstalls and value.
                SetFieldValue(m_NumInstalls, value, "NumInstalls")
            End Set
        End Property

    End Class
End Namespace
