' Holds an employee record for the Employee table keyed by employee_id, and carries it as a data
' contract object. Each property setter passes its backing field, the new value and the property
' name to the inherited SetFieldValue, so all writes take one path. Address and Name override
' inherited members and store into inherited fields. The three serialization callbacks work as a
' set. Blank strings are set to Nothing just before writing, so with EmitDefaultValue off they are
' left out of the payload. They become String.Empty again once writing ends, and again after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "Employee", "employee_id", New String() {"employee_id"})>
    <Diamond.Common.Attributes.Entity("", "", "EmployeePhoneLink", "", True, False, True, True, False)>
    <DataFieldMissing("pcadded_date")>
    Public Class Employee : Inherits Entity
        ''' <summary>
        ''' With EmitDefaultValue off, a zero id or an unset HireDate (the Date default) is not
        ''' written. A reader that finds no member leaves the field at that same default.
        ''' </summary>
        <DataMember(Name:="EmployeeId", EmitDefaultValue:=False), DataField("employee_id")> Protected m_EmployeeId As Int32
        <DataMember(Name:="NameId", EmitDefaultValue:=False), DataField("name_id")> Protected m_NameId As Int32
        ''' <summary>
        ''' The wire name is AddressID while the property is AddressId. Data contract member names
        ''' are matched case-sensitively, so clients must use this exact spelling.
        ''' </summary>
        <DataMember(Name:="AddressID", EmitDefaultValue:=False), DataField("address_id")> Protected m_AddressId As Int32
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False), DataField("display_name", True)> Protected m_DisplayName As String
        <DataMember(Name:="SortName", EmitDefaultValue:=False), DataField("sort_name", True)> Protected m_SortName As String
        <DataMember(Name:="LastName", EmitDefaultValue:=False), DataField("last_name", True)> Protected m_LastName As String
        <DataMember(Name:="DisplayAddress", EmitDefaultValue:=False), DataField("display_address", True)> Protected m_DisplayAddress As String
        <DataMember(Name:="HireDate", EmitDefaultValue:=False), DataField("hire_date")> Protected m_HireDate As Date

        Public Property EmployeeId() As Int32
            Get
                Return m_EmployeeId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_EmployeeId, value, "EmployeeId")
            End Set
        End Property

        Public Property NameId() As Int32
            Get
                Return m_NameId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_NameId, value, "NameId")
            End Set
        End Property

        Public Property AddressId() As Int32
            Get
                Return m_AddressId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_AddressId, value, "AddressId")
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DisplayName, value, "DisplayName")
            End Set
        End Property

        Public Property SortName() As String
            Get
                Return m_SortName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SortName, value, "SortName")
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LastName, value, "LastName")
            End Set
        End Property

        Public Property DisplayAddress() As String
            Get
                Return m_DisplayAddress
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DisplayAddress, value, "DisplayAddress")
            End Set
        End Property

        Public Property HireDate() As Date
            Get
                Return m_HireDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_HireDate, value, "HireDate")
            End Set
        End Property

        ''' <summary>
        ''' Flattens a multi-line address by replacing each Environment.NewLine sequence with a
        ''' space. For example, "12 Main St", NewLine, "Springfield" becomes "12 Main St
        ''' Springfield". Only the full platform newline sequence is matched. The value must not be
        ''' Nothing; the deserialization callback sets it to String.Empty for deserialized objects.
        ''' </summary>
        Public ReadOnly Property UnformattedDisplayAddress() As String
            Get
                Return Me.DisplayAddress.Replace(Environment.NewLine, " ")
            End Get
        End Property

        ''' <summary>
        ''' Like Name below, this stores into an inherited field and passes an extra False to
        ''' SetFieldValue, which the scalar setters here do not pass.
        ''' </summary>
        Public Overrides Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(value As Address)
                SetFieldValue(Of Address)(m_Address, value, "Address", False)
            End Set
        End Property

        Public Overrides Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(value As Name)
                SetFieldValue(Of Name)(m_Name, value, "Name", False)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing and turns null, empty or whitespace-only strings into Nothing
        ''' so they are omitted. A value such as "  " is not restored afterward; OnSerializedMethod
        ''' turns it into String.Empty.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_SortName) Then m_SortName = Nothing
            If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayAddress) Then m_DisplayAddress = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back into any field set to Nothing above, so
        ''' the live object keeps non-null strings.
        ''' </summary>
        <OnSerialized()> _
         Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_SortName Is Nothing Then m_SortName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
        End Sub

        ''' <summary>
        ''' Members missing from the payload, including those dropped as blank on writing, arrive as
        ''' Nothing. They are set to String.Empty so the string properties of a deserialized
        ''' employee are not null.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_SortName Is Nothing Then m_SortName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
        End Sub
    End Class
End Namespace
