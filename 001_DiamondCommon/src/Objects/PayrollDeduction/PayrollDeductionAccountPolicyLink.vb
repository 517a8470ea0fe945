' Links a payroll deduction account to a policy by their two ids, mapped to a table through
' InsTableObject, with setters that go through the inherited SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.PayrollDeduction

    ''' <summary>
    ''' The other mappings repeat one id column here, but this one gives an empty string followed by
    ''' both id columns. With EmitDefaultValue:=False, an id of 0 is omitted on write and reads back
    ''' as 0.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "PayrollDeductionAccountPolicyLink", "", "payrolldeductionaccount_id", "policy_id")>
    Public Class PayrollDeductionAccountPolicyLink
        Inherits InsTableObject

#Region " Class Member Declarations "

        <DataField("payrolldeductionaccount_id"), DataMember(Name:="PayrollDeductionAccountId", EmitDefaultValue:=False)> Protected m_PayrollDeductionAccountId As Int32
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Int32

#End Region

#Region " Class Property Declarations "

        Public Property PayrollDeductionAccountId() As Int32
            Get
                Return Me.m_PayrollDeductionAccountId
            End Get
            Set(value As Int32)
                SetFieldValue(Me.m_PayrollDeductionAccountId, value, "PayrollDeductionAccountId", True)
            End Set
        End Property
        Public Property PolicyId() As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Int32)
                SetFieldValue(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
