' Ties a contact to a payroll deduction employer by id, adding its own contact id to the address,
' status and name ids from PayrollDeductionEntity. There are no string fields, so there are no
' serialization callbacks. With EmitDefaultValue:=False, ids of 0 are left out and read back as 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.PayrollDeduction

    ''' <summary>
    ''' The Entity attribute's third and fourth arguments name phone and email link tables,
    ''' following the same pattern as PayrollDeductionGroup and PayrollDeductionGroupContact.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Diamond", "PayrollDeductionEmployerContact", "payrolldeductionemployercontact_id", "payrolldeductionemployercontact_id")>
    <Entity("", "", "PayrollDeductionEmployerContactPhoneLink", "PayrollDeductionEmployerContactEmailLink", False, False, False, False, False)>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class PayrollDeductionEmployerContact
        Inherits PayrollDeductionEntity

#Region " Class Member Declarations "

        <DataField("payrolldeductionemployer_id"), DataMember(Name:="PayrollDeductionEmployerId", EmitDefaultValue:=False)> Protected m_PayrollDeductionEmployerId As Int32
        <DataField("payrolldeductionemployercontact_id"), DataMember(Name:="PayrollDeductionEmployerContactId", EmitDefaultValue:=False)> Protected m_PayrollDeductionEmployerContactId As Int32

#End Region

#Region " Class Property Declarations "

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' Builds the debugger text from the inherited DisplayName and IsChanged plus the
                ' contact id, for example Main (Id 3, Changed True).
                Return String.Format("{0} (Id {1}, Changed {2})", Me.DisplayName, Me.PayrollDeductionEmployerContactId, Me.IsChanged)
            End Get
        End Property

        Public Property PayrollDeductionEmployerId() As Int32
            Get
                Return Me.m_PayrollDeductionEmployerId
            End Get
            Set(value As Int32)
                SetFieldValue2(Me.m_PayrollDeductionEmployerId, value, "PayrollDeductionEmployerId", True)
            End Set
        End Property
        Public Property PayrollDeductionEmployerContactId() As Int32
            Get
                Return Me.m_PayrollDeductionEmployerContactId
            End Get
            Set(value As Int32)
                SetFieldValue2(Me.m_PayrollDeductionEmployerContactId, value, "PayrollDeductionEmployerContactId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
