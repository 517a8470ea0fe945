' Describes one employee within a payroll deduction group: an identifier string, a
' manually-entered flag, its own id and its group's id, on top of the address, status and name ids
' from PayrollDeductionEntity. Setters go through the inherited SetFieldValue2 with the property
' name. The three serialization callbacks set EmployeeIdentifier to Nothing only while it is being
' written, so blank values are left out of the output. After a write or a read the field is
' String.Empty instead of Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.PayrollDeduction

    ''' <summary>
    ''' DataFieldMissing names address_id, the column that PayrollDeductionEntity maps m_AddressId
    ''' to, on this table mapping.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Diamond", "PayrollDeductionEmployee", "payrolldeductionemployee_id", "payrolldeductionemployee_id"), DataFieldMissing("address_id")>
    <Entity("", "", "", "", False, False, False, False, False)>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class PayrollDeductionEmployee
        Inherits PayrollDeductionEntity

#Region "Class Member Declarations"

        <DataField("employee_identifier"), DataMember(Name:="EmployeeIdentifier", EmitDefaultValue:=False)> Protected m_EmployeeIdentifier As String
        ''' <summary>
        ''' A False flag is the default, so it is omitted on write and reads back as False.
        ''' </summary>
        <DataField("is_manually_entered"), DataMember(Name:="IsManuallyEntered", EmitDefaultValue:=False)> Protected m_IsManuallyEntered As Boolean
        <DataField("payrolldeductionemployee_id"), DataMember(Name:="PayrollDeductionEmployeeId", EmitDefaultValue:=False)> Protected m_PayrollDeductionEmployeeId As Integer
        <DataField("payrolldeductiongroup_id"), DataMember(Name:="PayrollDeductionGroupId", EmitDefaultValue:=False)> Protected m_PayrollDeductionGroupId As Integer

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The DebuggerDisplay attribute shows this text without quotes because of nq.
        ''' </summary>
        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' DisplayName and IsChanged come from the base types. For a DisplayName of Main,
                ' id 7 and no changes, this shows Main (Id 7, Changed False).
                Return String.Format("{0} (Id {1}, Changed {2})", DisplayName, PayrollDeductionEmployeeId, IsChanged)
            End Get
        End Property

        Public Property EmployeeIdentifier As String
            Get
                Return Me.m_EmployeeIdentifier
            End Get
            Set(value As String)
                SetFieldValue2(Me.m_EmployeeIdentifier, value, "EmployeeIdentifier", True)
            End Set
        End Property

        Public Property IsManuallyEntered As Boolean
            Get
                Return Me.m_IsManuallyEntered
            End Get
            Set(value As Boolean)
                SetFieldValue2(Me.m_IsManuallyEntered, value, "IsManuallyEntered", True)
            End Set
        End Property

        Public Property PayrollDeductionEmployeeId As Integer
            Get
                Return Me.m_PayrollDeductionEmployeeId
            End Get
            Set(value As Integer)
                SetFieldValue2(Me.m_PayrollDeductionEmployeeId, value, "PayrollDeductionEmployeeId", True)
            End Set
        End Property

        Public Property PayrollDeductionGroupId As Integer
            Get
                Return Me.m_PayrollDeductionGroupId
            End Get
            Set(value As Integer)
                SetFieldValue2(Me.m_PayrollDeductionGroupId, value, "PayrollDeductionGroupId", True)
            End Set
        End Property

#End Region

#Region ".NET Serialization"

        ''' <summary>
        ''' EmployeeIdentifier is the only string here, so it is the only field the callbacks reset.
        ''' Whitespace is dropped before writing and comes back as String.Empty.
        ''' </summary>
        <OnSerializingAttribute>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_EmployeeIdentifier) Then Me.m_EmployeeIdentifier = Nothing
        End Sub

        <OnSerializedAttribute>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_EmployeeIdentifier Is Nothing Then Me.m_EmployeeIdentifier = String.Empty
        End Sub

        <OnDeserializedAttribute>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_EmployeeIdentifier Is Nothing Then Me.m_EmployeeIdentifier = String.Empty
        End Sub

#End Region

    End Class

End Namespace
