' Two serializable data objects describe the link between a customer and a company, and the
' company's per-state records. Each value sits in a protected field carrying a DataField column
' name and a DataMember name. Public properties read the field directly and write it through
' SetFieldValue, passing the member name. CustomerCompany also normalizes its company name around
' data-contract serialization, so callers always see a non-null string while blank names are left
' out of the serialized output.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace Composer.Objects
    ''' <summary>
    ''' CustomerCompanyState Object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class CustomerCompanyState
        Inherits ComponentBase

        Public Sub New()
        End Sub

        Public Sub New(ByVal customerCompanyState As CustomerCompanyState)
            ' Builds a copy from an existing instance by delegating to the inherited Fill routine,
            ' so copy behaviour stays the same as the base class.
            Fill(customerCompanyState, False)
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue set to False, the data-contract serializer omits this member while
        ''' it holds its default. For example, an unsaved row with id 0 is serialized without
        ''' CompanyStateId at all.
        ''' </summary>
        <DataField("companystate_id"), DataMember(Name:="CompanyStateId", EmitDefaultValue:=False)>
        Protected m_CompanyStateId As Integer
        ''' <summary>
        ''' Company state database ID
        ''' </summary>
        Public Property CompanyStateId() As Integer
            Get
                Return m_CompanyStateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateId, value, "CompanyStateId", True)
            End Set
        End Property

        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer
        ''' <summary>
        ''' Company database ID
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer
        ''' <summary>
        ''' State database ID
        ''' </summary>
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        ''' <summary>
        ''' Because default values are not emitted, an inactive record (False) is serialized without
        ''' this member and comes back as False on deserialization.
        ''' </summary>
        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean
        ''' <summary>
        ''' Active flag
        ''' </summary>
        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Active, value, "Active", True)
            End Set
        End Property

        ''' <summary>
        ''' The check-in number has no property of its own; it is exposed only through the
        ''' CheckInNum override below.
        ''' </summary>
        <DataField("checkin_num"), DataMember(Name:="CheckinNum", EmitDefaultValue:=False)>
        Protected m_CheckinNum As Integer

        ''' <summary>
        ''' The inherited component identifier is an alias for the company state id. Both setters
        ''' write the same field under the same member name, so changing either one changes both.
        ''' </summary>
        Public Overrides Property ComponentId() As Integer
            Get
                Return m_CompanyStateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateId, value, "CompanyStateId", True)
            End Set
        End Property

        Public Overrides Property CheckInNum() As Integer
            Get
                Return m_CheckinNum
            End Get
            Set(ByVal value As Integer)
                ' The name passed here is "CheckinNum", which matches the field and DataMember
                ' spelling rather than the property's casing.
                SetFieldValue(m_CheckinNum, value, "CheckinNum", True)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return String.Format("CustomerId({0}), CompanyStateId({1}), CompanyId({2}), StateId({3}), Active({4})", CustomerId, CompanyStateId, CompanyId, StateId, Active)
        End Function
    End Class

    ''' <summary>
    ''' CustomerCompany object
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CustomerCompany
        Inherits InsObject

        ''' <summary>
        ''' Default CustomerCompany Constructor
        ''' </summary>
        Public Sub New()
            ' Do nothing
        End Sub

        ''' <summary>
        ''' Assignment Constructor
        ''' </summary>
        Public Sub New(ByVal customerCompany As CustomerCompany)
            Fill(customerCompany, False)
        End Sub

        ''' <summary>
        ''' The customer id is stored as a Short, unlike the Integer ids elsewhere, so values above
        ''' 32767 cannot be held.
        ''' </summary>
        <DataField("customer_id"), DataMember(Name:="CustomerId", EmitDefaultValue:=False)>
        Protected m_CustomerId As Short
        ''' <summary>
        ''' Customer ID
        ''' </summary>
        Public Property CustomerId() As Short
            Get
                Return m_CustomerId
            End Get
            Set(value As Short)
                SetFieldValue(m_CustomerId, value, "CustomerId", True)
            End Set
        End Property

        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer
        ''' <summary>
        ''' Company database ID
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        ''' <summary>
        ''' A null or blank name is not emitted when serializing; the callbacks below keep the
        ''' in-memory value non-null.
        ''' </summary>
        <DataField("company_name"), DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
        Protected m_CompanyName As String
        ''' <summary>
        ''' Company Name
        ''' </summary>
        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyName, value, "CompanyName", True)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return String.Format("CustomerId({0}), CompanyId({1}), CompanyName({2})", CustomerId, CompanyId, CompanyName)
        End Function

        ''' <summary>
        ''' Runs before serialization and turns empty or whitespace-only names into Nothing, so
        ''' EmitDefaultValue drops the member. A name of "   " is therefore sent as no CompanyName
        ''' at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CompanyName) Then m_CompanyName = Nothing
        End Sub

        ''' <summary>
        ''' Runs after serialization and restores Nothing to an empty string. A whitespace-only name
        ''' such as "   " comes back as "", not as its original value.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
        End Sub

        ''' <summary>
        ''' If the incoming data had no CompanyName, the field is Nothing after deserialization; it
        ''' is set to an empty string so string operations on CompanyName do not meet a null.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
        End Sub

    End Class

End Namespace
