' Holds the per company-state settings for HLDI reporting: an active flag, the reporting window
' and frequency id, the last run date, the next report number, the output directory and file name,
' and codes and ids tied to the company and state. Properties follow one pattern: reads return the
' protected field and writes go through the inherited SetFieldValue helper, except CompanyId and
' StateId, which have no setter. Fields carry DataField column names for the table named in the
' DataTable attribute and DataMember names for data contract serialization, which omits default
' values. Serialization callbacks blank out an empty or whitespace FileName, ReportDirectory and
' StateAbbreviation before writing, and restore empty strings after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.HLDIReporting

    ''' <summary>
    ''' A report object and xml file
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "HLDIReportConfig", "", "companystate_id")>
    Public Class Report
        Inherits InsTableObject

#Region " Data "

        ''' <summary>
        ''' False is the Boolean default, so when Active is False it is omitted from contract output
        ''' and reads back as False.
        ''' </summary>
        <DataField("active")>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean

        ''' <summary>
        ''' Maps to companystate_id, the only column listed at the end of the DataTable attribute
        ''' here, whereas HistoryItem lists a history number column beside it.
        ''' </summary>
        <DataField("companystate_id")>
        <DataMember(Name:="CompanyStateId", EmitDefaultValue:=False)>
        Protected m_CompanyStateId As Integer

        ' company info
        <DataField("company_id", True)>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        ' state info
        <DataField("state_id", True)>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        ' state info
        <DataField("state_abbreviation")>
        <DataMember(Name:="StateAbbreviation", EmitDefaultValue:=False)>
        Protected m_StateAbbreviation As String = String.Empty

        ''' <summary>
        ''' the starting date of the report
        ''' </summary>
        <DataField("starting_date")>
        <DataMember(Name:="StartingDate", EmitDefaultValue:=False)>
        Protected m_StartingDate As Date

        ''' <summary>
        ''' the ending date of the report
        ''' </summary>
        <DataField("ending_date")>
        <DataMember(Name:="EndingDate", EmitDefaultValue:=False)>
        Protected m_EndingDate As Date

        ''' <summary>
        ''' the name of the file that this report produced
        ''' </summary>
        <DataField("file_name")>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String

        ''' <summary>
        ''' report date for this last hldi report
        ''' </summary>
        <DataField("lastran_date")>
        <DataMember(Name:="LastDateRan", EmitDefaultValue:=False)>
        Protected m_LastDateRan As Date

        ''' <summary>
        ''' the next report number
        ''' </summary>
        <DataField("next_report_number")>
        <DataMember(Name:="NextReportNumber", EmitDefaultValue:=False)>
        Protected m_NextReportNumber As Integer

        ''' <summary>
        ''' the directory the report is written to
        ''' </summary>
        <DataField("report_directory")>
        <DataMember(Name:="ReportDirectory", EmitDefaultValue:=False)>
        Protected m_ReportDirectory As String

        '''<summary>
        ''' the dmvfrequency used to define the report period
        ''' </summary>
        <DataField("dmvfrequency_id")>
        <DataMember(Name:="ReportingFequencyId", EmitDefaultValue:=False)>
        Protected m_ReportingFequencyId As Integer

        ''' <summary>
        ''' CompanyCode and SubmittingRegion have no initializer and are not touched by the
        ''' serialization callbacks, so either can be Nothing, including after deserialization.
        ''' </summary>
        <DataField("company_code")>
        <DataMember(Name:="CompanyCode", EmitDefaultValue:=False)>
        Protected m_CompanyCode As String

        <DataField("submitting_region")>
        <DataMember(Name:="SubmittingRegion", EmitDefaultValue:=False)>
        Protected m_SubmittingRegion As String

        ''' <summary>
        ''' A plain Integer id; 0 is both its starting value and a value the serializer leaves out.
        ''' </summary>
        <DataField("interfaceconfig_id")>
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigId As Integer

#End Region

#Region " Properties "

        'Active flag
        Public Property Active As Boolean
            Get
                Return Me.m_Active
            End Get

            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_Active, value, "Active", True)
            End Set
        End Property


        'Company Identifier
        Public Property CompanyStateId As Integer
            Get
                Return Me.m_CompanyStateId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_CompanyStateId, value, "CompanyStateId", True)
            End Set
        End Property

        ' system objects are read only
        Public ReadOnly Property CompanyId As Integer
            Get
                ' With no setter, this value changes only through the protected field: from this
                ' class, a derived class, or the serializers, which write fields directly.
                Return Me.m_CompanyId
            End Get
        End Property

        ' system objects are read only
        Public ReadOnly Property StateId As Integer
            Get
                Return Me.m_StateId
            End Get
        End Property

        ' company statecode abbreviation
        Public Property StateAbbreviation As String
            Get
                ' Starts as an empty string but can be set to Nothing through this setter; the
                ' callbacks below turn Nothing back into an empty string after writing or reading.
                Return Me.m_StateAbbreviation
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_StateAbbreviation, value, "StateAbbreviation", True)
            End Set
        End Property

        ''' <summary>
        ''' StartingDate, EndingDate and LastDateRan are Date values; an unset Date.MinValue is left
        ''' out of contract output.
        ''' </summary>
        Public Property StartingDate As Date
            Get
                Return Me.m_StartingDate
            End Get

            Set(ByVal value As Date)
                SetFieldValue(Me.m_StartingDate, value, "StartingDate", True)
            End Set
        End Property

        Public Property EndingDate As Date
            Get
                Return Me.m_EndingDate
            End Get

            Set(ByVal value As Date)
                SetFieldValue(Me.m_EndingDate, value, "EndingDate", True)
            End Set
        End Property

        ''' <summary>
        ''' FileName and ReportDirectory have no initializer, so a new object holds Nothing in both
        ''' until they are set or until the object has been serialized or deserialized.
        ''' </summary>
        Public Property FileName As String
            Get
                Return Me.m_FileName
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_FileName, value, "FileName", True)
            End Set
        End Property

        Public Property LastDateRan As Date
            Get
                Return Me.m_LastDateRan
            End Get

            Set(ByVal value As Date)
                SetFieldValue(Me.m_LastDateRan, value, "LastDateRan", True)
            End Set
        End Property

        ''' <summary>
        ''' No code here increments this number; it changes only when it is assigned.
        ''' </summary>
        Public Property NextReportNumber As Integer
            Get
                Return Me.m_NextReportNumber
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_NextReportNumber, value, "NextReportNumber", True)
            End Set
        End Property

        Public Property ReportDirectory As String
            Get
                Return Me.m_ReportDirectory
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_ReportDirectory, value, "ReportDirectory", True)
            End Set
        End Property

        ''' <summary>
        ''' The DataMember Name repeats this spelling, so the serialized element is named
        ''' ReportingFequencyId; renaming the property alone would not change that name, but
        ''' changing the Name argument would.
        ''' </summary>
        Public Property ReportingFequencyId() As Integer
            Get
                Return m_ReportingFequencyId
            End Get
            Set(value As Integer)
                ' Refers to the field without Me., unlike most setters here, which makes no
                ' difference to behavior.
                SetFieldValue(m_ReportingFequencyId, value, "ReportingFequencyId", True)
            End Set
        End Property

        Public Property CompanyCode As String
            Get
                Return Me.m_CompanyCode
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_CompanyCode, value, "CompanyCode", True)
            End Set
        End Property

        Public Property SubmittingRegion As String
            Get
                Return Me.m_SubmittingRegion
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_SubmittingRegion, value, "SubmittingRegion", True)
            End Set
        End Property

        Public Property InterfaceConfigId As Integer
            Get
                Return Me.m_InterfaceConfigId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_InterfaceConfigId, value, "InterfaceConfigId", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Same lazy pattern as in HistoryItem, typed to Report: built from MyBase.Children on the
        ''' first read, then cached.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of Report)(MyBase.Children)
                End If

                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Not binary-serialized, so it is Nothing after reading and is rebuilt on the first
        ''' access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Report)

#Region " Serialization Methods "

        ''' <summary>
        ''' Before writing, each of the three strings that is Nothing, empty or whitespace becomes
        ''' Nothing, so the serializer omits it; for example, a StateAbbreviation of two spaces is
        ''' not written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_FileName) Then
                Me.m_FileName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ReportDirectory) Then
                Me.m_ReportDirectory = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_StateAbbreviation) Then
                Me.m_StateAbbreviation = Nothing
            End If

        End Sub

        ''' <summary>
        ''' After writing, each of the three strings left as Nothing becomes an empty string; this
        ''' also catches values that were already Nothing before serializing, so none of them is
        ''' Nothing afterwards.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_FileName Is Nothing Then
                Me.m_FileName = String.Empty
            End If

            If Me.m_ReportDirectory Is Nothing Then
                Me.m_ReportDirectory = String.Empty
            End If

            If Me.m_StateAbbreviation Is Nothing Then
                Me.m_StateAbbreviation = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After reading, members missing from the stream are Nothing because field initializers do
        ''' not run, even StateAbbreviation with its String.Empty initializer; each of them is set
        ''' to an empty string here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_FileName Is Nothing Then
                Me.m_FileName = String.Empty
            End If

            If Me.m_ReportDirectory Is Nothing Then
                Me.m_ReportDirectory = String.Empty
            End If

            If Me.m_StateAbbreviation Is Nothing Then
                Me.m_StateAbbreviation = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
