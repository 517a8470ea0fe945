' Represents a payroll deduction employer row on top of the shared PayrollDeductionEntity base,
' holding an abbreviation, a deduction-file inclusion flag, and employer and group ids. Setters go
' through the inherited SetFieldValue2 instead of SetFieldValue. The debugger shows each instance
' through a private display string built from base members.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.PayrollDeduction
    '''<Summary>
    ''' Payroll Deduction PayrollDeductionEmployer 
    '''</Summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     DataTable("Connection_Diamond", "PayrollDeductionEmployer",
               "payrolldeductionemployer_id", "payrolldeductionemployer_id"),
     Entity("", "", "PayrollDeductionEmployerPhoneLink", "PayrollDeductionEmployerEmailLink", False, False, False, False, False),
    System.Diagnostics.DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class PayrollDeductionEmployer : Inherits PayrollDeductionEntity

#Region " Data "

#Region " Fields "

        ''' <summary>
        ''' This class has no serialization hooks, so an EmployerAbbreviation missing from the input
        ''' stays Nothing after deserialization, unlike the String.Empty that PayrollDeductionSetup
        ''' restores.
        ''' </summary>
        <DataField("employer_abbreviation"), DataMember(Name:="EmployerAbbreviation", EmitDefaultValue:=False)>
        Protected m_EmployerAbbreviation As String

        ''' <summary>
        ''' As a Boolean with EmitDefaultValue:=False, False is omitted on write and read back as
        ''' False, so only True travels on the wire.
        ''' </summary>
        <DataField("include_in_deduction_file"), DataMember(Name:="IncludeInDeductionFile", EmitDefaultValue:=False)>
        Protected m_IncludeInDeductionFile As Boolean

        <DataField("payrolldeductionemployer_id"), DataMember(Name:="PayrollDeductionEmployerId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployerId As Integer

        <DataField("payrolldeductiongroup_id"), DataMember(Name:="PayrollDeductionGroupId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionGroupId As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' Feeds the DebuggerDisplay attribute, whose nq specifier drops the quotes. For example,
        ''' an unedited employer with DisplayName North Plant and id 12 shows as North Plant (Id 12,
        ''' Changed False). DisplayName and IsChanged come from the base class.
        ''' </summary>
        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                Return $"{DisplayName} (Id {PayrollDeductionEmployerId}, Changed {IsChanged})"
            End Get
        End Property

        Public Property EmployerAbbreviation As String
            Get
                Return m_EmployerAbbreviation
            End Get
            Set(ByVal value As String)
                ' Each setter here calls SetFieldValue2 with the same argument order the sibling
                ' classes use for SetFieldValue: field, value, property name and True.
                SetFieldValue2(m_EmployerAbbreviation, value, "EmployerAbbreviation", True)
            End Set
        End Property

        Public Property IncludeInDeductionFile As Boolean
            Get
                Return m_IncludeInDeductionFile
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue2(m_IncludeInDeductionFile, value, "IncludeInDeductionFile", True)
            End Set
        End Property

        Public Property PayrollDeductionEmployerId As Integer
            Get
                Return m_PayrollDeductionEmployerId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_PayrollDeductionEmployerId, value, "PayrollDeductionEmployerId", True)
            End Set
        End Property

        Public Property PayrollDeductionGroupId As Integer
            Get
                Return m_PayrollDeductionGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_PayrollDeductionGroupId, value, "PayrollDeductionGroupId", True)
            End Set
        End Property

#End Region

#End Region

    End Class
End Namespace
