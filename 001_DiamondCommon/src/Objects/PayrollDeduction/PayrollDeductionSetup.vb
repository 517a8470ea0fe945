' Holds one payroll deduction setup line. It combines employer data (name, abbreviation, name id,
' employer id), a group number, the deduction type and reporting medium type each as an id and a
' description, and a file name. It has DataField bindings but no DataTable attribute on the class.
' Each setter routes through the inherited SetFieldValue. Three serialization hooks treat the five
' string fields alike: blanks are dropped as Nothing before writing, and each one that is Nothing
' becomes String.Empty after writing or reading.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.PayrollDeduction
    '''<Summary>
    ''' Payroll Deduction Setup
    '''</Summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PayrollDeductionSetup : Inherits InsObject

#Region " Data "

#Region " Fields "

        ''' <summary>
        ''' The column commercial_name1 feeds EmployerName. DataField names the column and
        ''' DataMember the wire name, so either can change without the other.
        ''' </summary>
        <DataField("commercial_name1"), DataMember(Name:="EmployerName", EmitDefaultValue:=False)>
        Protected m_EmployerName As String

        ''' <summary>
        ''' The columns payrolldeductiontype and reportingmediumtype fill these description strings,
        ''' while the matching _id columns below fill Integer ids, so each type arrives both as a
        ''' number and as text.
        ''' </summary>
        <DataField("payrolldeductiontype"), DataMember(Name:="PayrollTypeDescription", EmitDefaultValue:=False)>
        Protected m_PayrollTypeDescription As String

        <DataField("reportingmediumtype"), DataMember(Name:="ReportingMediumTypeDescription", EmitDefaultValue:=False)>
        Protected m_ReportingMediumTypeDescription As String

        <DataField("employer_abbreviation"), DataMember(Name:="EmployerAbbreviation", EmitDefaultValue:=False)>
        Protected m_EmployerAbbreviation As String

        ''' <summary>
        ''' Integer members with EmitDefaultValue:=False omit 0 on write and read back as 0 when
        ''' missing.
        ''' </summary>
        <DataField("group_number"), DataMember(Name:="GroupNumber", EmitDefaultValue:=False)>
        Protected m_GroupNumber As Integer

        ''' <summary>
        ''' The wire name uses the casing PayrollDeductionEmployerID, and serialized data must match
        ''' it exactly.
        ''' </summary>
        <DataField("payrolldeductionemployer_id"), DataMember(Name:="PayrollDeductionEmployerID", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployerID As Integer

        <DataField("payrolldeductiontype_id"), DataMember(Name:="PayrollDeductionTypeId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionTypeId As Integer

        <DataField("reportingmediumtype_id"), DataMember(Name:="ReportingMediumTypeId", EmitDefaultValue:=False)>
        Protected m_ReportingMediumTypeId As Integer

        ''' <summary>
        ''' The name_id column is carried as EmployerNameId, pairing with EmployerName from
        ''' commercial_name1.
        ''' </summary>
        <DataField("name_id"), DataMember(Name:="EmployerNameId", EmitDefaultValue:=False)>
        Protected m_EmployerNameId As Integer

        <DataField("filename"), DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String

#End Region

#Region " Properties "

        Public Property EmployerName As String
            Get
                Return m_EmployerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EmployerName, value, "EmployerName", True)
            End Set
        End Property

        Public Property PayrollTypeDescription As String
            Get
                Return m_PayrollTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PayrollTypeDescription, value, "PayrollTypeDescription", True)
            End Set
        End Property

        Public Property ReportingMediumTypeDescription As String
            Get
                Return m_ReportingMediumTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ReportingMediumTypeDescription, value, "ReportingMediumTypeDescription", True)
            End Set
        End Property

        Public Property EmployerAbbreviation As String
            Get
                Return m_EmployerAbbreviation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EmployerAbbreviation, value, "EmployerAbbreviation", True)
            End Set
        End Property


        Public Property GroupNumber As Integer
            Get
                Return m_GroupNumber
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_GroupNumber, value, "GroupNumber", True)
            End Set
        End Property

        Public Property PayrollDeductionEmployerID As Integer
            Get
                Return m_PayrollDeductionEmployerID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionEmployerID, value, "PayrollDeductionEmployerID", True)
            End Set
        End Property

        Public Property PayrollDeductionTypeId As Integer
            Get
                Return m_PayrollDeductionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionTypeId, value, "PayrollDeductionTypeId", True)
            End Set
        End Property

        Public Property ReportingMediumTypeId As Integer
            Get
                Return m_ReportingMediumTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ReportingMediumTypeId, value, "ReportingMediumTypeId", True)
            End Set
        End Property

        Public Property EmployerNameId As Integer
            Get
                Return m_EmployerNameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_EmployerNameId, value, "EmployerNameId", True)
            End Set
        End Property

        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FileName, value, "FileName", True)
            End Set
        End Property

#End Region

#Region " DataContract Serialization "

        ''' <summary>
        ''' Before writing, each of the five strings that is Nothing, empty or whitespace-only
        ''' becomes Nothing so it is omitted. Each field is tested on its own; for example an
        ''' EmployerName of " " is dropped while a FileName of "a.txt" is written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_EmployerName) Then m_EmployerName = Nothing
            If String.IsNullOrWhiteSpace(m_PayrollTypeDescription) Then m_PayrollTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ReportingMediumTypeDescription) Then m_ReportingMediumTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_EmployerAbbreviation) Then m_EmployerAbbreviation = Nothing
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
        End Sub

        ''' <summary>
        ''' After writing, each of the five strings still Nothing becomes String.Empty, including
        ''' those blanked above. A whitespace EmployerName such as "  " is therefore String.Empty
        ''' afterwards, not the original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_EmployerName Is Nothing Then m_EmployerName = String.Empty
            If m_PayrollTypeDescription Is Nothing Then m_PayrollTypeDescription = String.Empty
            If m_ReportingMediumTypeDescription Is Nothing Then m_ReportingMediumTypeDescription = String.Empty
            If m_EmployerAbbreviation Is Nothing Then m_EmployerAbbreviation = String.Empty
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub

        ''' <summary>
        ''' Members missing from the input leave their fields Nothing, and each of the five is then
        ''' set to String.Empty. An object read back thus has the same string shape as one just
        ''' serialized.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_EmployerName Is Nothing Then m_EmployerName = String.Empty
            If m_PayrollTypeDescription Is Nothing Then m_PayrollTypeDescription = String.Empty
            If m_ReportingMediumTypeDescription Is Nothing Then m_ReportingMediumTypeDescription = String.Empty
            If m_EmployerAbbreviation Is Nothing Then m_EmployerAbbreviation = String.Empty
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub

#End Region

#End Region

    End Class
End Namespace
