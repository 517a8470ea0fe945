' Holds the settings of a payroll deduction group: a file location and name, two monthly deduct
' days, a count of days before month end, a due day, and type and reporting medium ids. These sit
' on top of the address, status and name ids from PayrollDeductionEntity, and setters go through
' the inherited SetFieldValue2. The serialization callbacks handle the two file strings together.
' Blank ones are set to Nothing only while being written, so they are omitted, and they are
' String.Empty after a write or a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.PayrollDeduction

    ''' <summary>
    ''' DataFieldMissing names added_date on this mapping, and no field here maps that column. The
    ''' Entity attribute names the group's phone and email link tables in its third and fourth
    ''' arguments.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Diamond", "PayrollDeductionGroup", "payrolldeductiongroup_id", "payrolldeductiongroup_id"), DataFieldMissing("added_date")>
    <Entity("", "", "PayrollDeductionGroupPhoneLink", "PayrollDeductionGroupEmailLink", False, False, False, False, False)>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class PayrollDeductionGroup
        Inherits PayrollDeductionEntity

#Region "Class Member Declarations"

        <DataField("file_location"), DataMember(Name:="FileLocation", EmitDefaultValue:=False)> Protected m_FileLocation As String
        <DataField("file_name"), DataMember(Name:="FileName", EmitDefaultValue:=False)> Protected m_FileName As String
        ''' <summary>
        ''' The day and count fields are Byte, so they hold 0 to 255, and no narrower range is
        ''' checked here. A value of 0 is the default, so it is omitted on write and reads back as
        ''' 0.
        ''' </summary>
        <DataField("first_monthly_payroll_deduct_day"), DataMember(Name:="FirstMonthlyPayrollDeductDay", EmitDefaultValue:=False)> Protected m_FirstMonthlyPayrollDeductDay As Byte
        <DataField("number_of_days_before_end_of_month"), DataMember(Name:="NumberOfDaysBeforeEndOfMonth", EmitDefaultValue:=False)> Protected m_NumberOfDaysBeforeEndOfMonth As Byte
        ''' <summary>
        ''' This is the group's own id. PayrollDeductionEmployee and PayrollDeductionGroupContact
        ''' each carry a field mapped to the same column name.
        ''' </summary>
        <DataField("payrolldeductiongroup_id"), DataMember(Name:="PayrollDeductionGroupId", EmitDefaultValue:=False)> Protected m_PayrollDeductionGroupId As Integer
        <DataField("payrolldeductiontype_id"), DataMember(Name:="PayrollDeductionTypeId", EmitDefaultValue:=False)> Protected m_PayrollDeductionTypeId As Integer
        <DataField("reportingmediumtype_id"), DataMember(Name:="ReportingMediumTypeId", EmitDefaultValue:=False)> Protected m_ReportingMediumTypeId As Integer
        <DataField("second_monthly_payroll_deduct_day"), DataMember(Name:="SecondMonthlyPayrollDeductDay", EmitDefaultValue:=False)> Protected m_SecondMonthlyPayrollDeductDay As Byte
        <DataField("deduction_due_day"), DataMember(Name:="DeductionDueDay", EmitDefaultValue:=False)> Protected m_DeductionDueDay As Byte

#End Region

#Region "Public Properties"

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' Builds the debugger text from the inherited DisplayName and IsChanged, for
                ' example Main (Id 4, Changed False).
                Return String.Format("{0} (Id {1}, Changed {2})", DisplayName, PayrollDeductionGroupId, IsChanged)
            End Get
        End Property

        Public Property FileLocation As String
            Get
                Return Me.m_FileLocation
            End Get
            Set(value As String)
                SetFieldValue2(Me.m_FileLocation, value, "FileLocation", True)
            End Set
        End Property
        Public Property FileName As String
            Get
                Return Me.m_FileName
            End Get
            Set(value As String)
                SetFieldValue2(Me.m_FileName, value, "FileName", True)
            End Set
        End Property
        ''' <summary>
        ''' Converting a wider value such as 300 to Byte with CByte throws OverflowException, so
        ''' such a value fails before this setter runs.
        ''' </summary>
        Public Property FirstMonthlyPayrollDeductDay As Byte
            Get
                Return Me.m_FirstMonthlyPayrollDeductDay
            End Get
            Set(value As Byte)
                SetFieldValue2(Me.m_FirstMonthlyPayrollDeductDay, value, "FirstMonthlyPayrollDeductDay", True)
            End Set
        End Property
        Public Property NumberOfDaysBeforeEndOfMonth As Byte
            Get
                Return Me.m_NumberOfDaysBeforeEndOfMonth
            End Get
            Set(value As Byte)
                SetFieldValue2(Me.m_NumberOfDaysBeforeEndOfMonth, value, "NumberOfDaysBeforeEndOfMonth", True)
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
        Public Property PayrollDeductionTypeId As Integer
            Get
                Return Me.m_PayrollDeductionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(Me.m_PayrollDeductionTypeId, value, "PayrollDeductionTypeId", True)
            End Set
        End Property
        Public Property ReportingMediumTypeId As Integer
            Get
                Return Me.m_ReportingMediumTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(Me.m_ReportingMediumTypeId, value, "ReportingMediumTypeId", True)
            End Set
        End Property
        Public Property SecondMonthlyPayrollDeductDay As Byte
            Get
                Return Me.m_SecondMonthlyPayrollDeductDay
            End Get
            Set(value As Byte)
                SetFieldValue2(Me.m_SecondMonthlyPayrollDeductDay, value, "SecondMonthlyPayrollDeductDay", True)
            End Set
        End Property
        Public Property DeductionDueDay As Byte
            Get
                Return Me.m_DeductionDueDay
            End Get
            Set(value As Byte)
                SetFieldValue2(Me.m_DeductionDueDay, value, "DeductionDueDay", True)
            End Set
        End Property

#End Region

#Region ".NET Serialization"

        ''' <summary>
        ''' Both file strings are set to Nothing when blank or whitespace so that
        ''' EmitDefaultValue:=False drops them; a FileName of " " goes out absent.
        ''' </summary>
        <OnSerializingAttribute>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_FileName) Then Me.m_FileName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FileLocation) Then Me.m_FileLocation = Nothing
        End Sub

        ''' <summary>
        ''' Turns Nothing back into String.Empty after writing, so the live object keeps non-null
        ''' strings, though whitespace text is not restored.
        ''' </summary>
        <OnSerializedAttribute>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_FileName Is Nothing Then Me.m_FileName = String.Empty
            If Me.m_FileLocation Is Nothing Then Me.m_FileLocation = String.Empty
        End Sub

        ''' <summary>
        ''' Strings missing from the input arrive as Nothing and are set to String.Empty. A new
        ''' string field must be added to all three callbacks.
        ''' </summary>
        <OnDeserializedAttribute>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_FileName Is Nothing Then Me.m_FileName = String.Empty
            If Me.m_FileLocation Is Nothing Then Me.m_FileLocation = String.Empty
        End Sub

#End Region

    End Class

End Namespace
