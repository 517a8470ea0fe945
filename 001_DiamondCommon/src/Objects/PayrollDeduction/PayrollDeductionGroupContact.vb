' Ties a contact to a payroll deduction group by id, adding its own contact id to the address,
' status and name ids from PayrollDeductionEntity. Setters go through SetFieldValue2, and there
' are no string fields, so there are no serialization callbacks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.PayrollDeduction

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Diamond", "PayrollDeductionGroupContact", "payrolldeductiongroupcontact_id", "payrolldeductiongroupcontact_id")>
    <Entity("", "", "PayrollDeductionGroupContactPhoneLink", "PayrollDeductionGroupContactEmailLink", False, False, False, False, False)>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class PayrollDeductionGroupContact
        Inherits PayrollDeductionEntity

#Region "Class Member Declarations"

        ''' <summary>
        ''' Both ids are Int32 with EmitDefaultValue:=False, so 0 is omitted on write and reads back
        ''' as 0.
        ''' </summary>
        <DataField("payrolldeductiongroup_id"), DataMember(Name:="PayrollDeductionGroupId", EmitDefaultValue:=False)> Protected m_PayrollDeductionGroupId As Int32
        <DataField("payrolldeductiongroupcontact_id"), DataMember(Name:="PayrollDeductionGroupContactId", EmitDefaultValue:=False)> Protected m_PayrollDeductionGroupContactId As Int32

#End Region

#Region "Public Properties"

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' Builds the debugger text from the inherited DisplayName and IsChanged plus the
                ' contact id, for example Main (Id 9, Changed True).
                Return String.Format("{0} (Id {1}, Changed {2})", Me.DisplayName, Me.PayrollDeductionGroupContactId, Me.IsChanged)
            End Get
        End Property

        Public Property PayrollDeductionGroupId() As Int32
            Get
                Return Me.m_PayrollDeductionGroupId
            End Get
            Set(value As Int32)
                SetFieldValue2(Me.m_PayrollDeductionGroupId, value, "PayrollDeductionGroupId", True)
            End Set
        End Property
        ''' <summary>
        ''' The contact's own id is the key column named in the table mapping above.
        ''' </summary>
        Public Property PayrollDeductionGroupContactId() As Int32
            Get
                Return Me.m_PayrollDeductionGroupContactId
            End Get
            Set(value As Int32)
                SetFieldValue2(Me.m_PayrollDeductionGroupContactId, value, "PayrollDeductionGroupContactId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
