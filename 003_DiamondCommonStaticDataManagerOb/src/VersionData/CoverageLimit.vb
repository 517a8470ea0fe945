Namespace VersionData
''' <summary>
''' One selectable limit for a coverage code version. It holds policy-side and claim-side amounts
''' with their display text, an order value, and flags for agency and employee users.
''' </summary>
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CoverageLimit
    Inherits GenericVersionObject

    ''' <summary>
    ''' The DataMember Name values form the wire contract shared with service clients. Keep them
    ''' unchanged when renaming fields or properties.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageLimitId")> _
    Private m_CoverageLimitId As Integer
    ''' <summary>
    ''' The limit text and the claim-side limit text (ClaimLimitDescription) are separate fields,
    ''' and nothing in this class copies one into the other.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="LimitDescription")> _
    Private m_LimitDescription As String
    <System.Runtime.Serialization.DataMemberAttribute(Name:="DeductibleDescription")> _
    Private m_DeductibleDescription As String
    ''' <summary>
    ''' Amounts are held as Double, so sums of fractional amounts are subject to binary rounding.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="PerPersonLimit")> _
    Private m_PerPersonLimit As Double
    ''' <summary>
    ''' Per-person, per-occurrence and aggregate amounts are separate fields with no check tying
    ''' them, so an aggregate below the per-occurrence amount is stored as given.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="PerOccurrenceLimit")> _
    Private m_PerOccurrenceLimit As Double
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Deductible")> _
    Private m_Deductible As Double
    ''' <summary>
    ''' The claim-side amounts mirror the policy-side ones but load from their own columns, so a row
    ''' with perperson_limit 100000 and claim_limit_perperson 50000 keeps both values unchanged.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimLimitPerPerson")> _
    Private m_ClaimLimitPerPerson As Double
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimLimitPerOccurrence")> _
    Private m_ClaimLimitPerOccurrence As Double
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimDeductible")> _
    Private m_ClaimDeductible As Double
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimLimitDescription")> _
    Private m_ClaimLimitDescription As String
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimDeductibleDescription")> _
    Private m_ClaimDeductibleDescription As String
    <System.Runtime.Serialization.DataMemberAttribute(Name:="AggregateLimit")> _
    Private m_AggregateLimit As Double
    ''' <summary>
    ''' Both the version id and the code id are stored, and nothing here checks that the version
    ''' belongs to the code.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageCodeVersionId")> _
    Private m_CoverageCodeVersionId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageCodeId")> _
    Private m_CoverageCodeId As Integer
    ''' <summary>
    ''' Duplicate or gapped order values are kept as loaded, so two limits can both sit at order 1.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="LimitOrder")> _
    Private m_LimitOrder As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="IsStacked")> _
    Private m_IsStacked As Boolean
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageCodeVersionGroupingId")> _
    Private m_CoverageCodeVersionGroupingId As Integer
    ''' <summary>
    ''' OtherLimit and OtherDefaultLimitAmount load from separate columns, so the amount holds
    ''' whatever the row stores even when OtherLimit is False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="OtherLimit")> _
    Private m_OtherLimit As Boolean
    <System.Runtime.Serialization.DataMemberAttribute(Name:="OtherDefaultLimitAmount")> _
    Private m_OtherDefaultLimitAmount As Double
    ''' <summary>
    ''' The two hide flags are independent, and a row may set both; this class stores them and does
    ''' not apply either one itself.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="HideForAgencyUser")> _
    Private m_HideForAgencyUser As Boolean
    <System.Runtime.Serialization.DataMemberAttribute(Name:="HideForEmployeeUser")> _
    Private m_HideForEmployeeUser As Boolean
    ''' <summary>
    ''' This flag is loaded through a different conversion path from the other flags, so it accepts
    ''' a narrower set of string values.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="IsNoCoverageLimit")> _
    Private m_IsNoCoverageLimit As Boolean

#Region " Public Constructors "
    ''' <summary>
    ''' The parameterless form leaves every field at its type default: amounts and ids are 0, flags
    ''' are False, and descriptions are Nothing rather than the empty strings a row load gives.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The row-based constructors only forward the row to the base constructor; in this class,
    ''' columns are read only in the LoadObjectSpecificFromDataRow override.
    ''' </summary>
    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv)
    End Sub
    ''' <summary>
    ''' Same forwarding as the DataRowView form, for callers that hold a DataRow directly.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

#Region " Public LoadObjectSpecificFromDataRow "
    ''' <summary>
    ''' Each setter is independent, so the order of assignments carries no meaning. Numeric and
    ''' Boolean columns must be non-NULL: a DBNull throws InvalidCastException and stops the load
    ''' partway, with the earlier properties already set.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' Integer properties receive the Object through Visual Basic's implicit conversion, which
        ' rounds fractional values to the nearest even integer, so a stored 2.5 gives 2 and 3.5
        ' gives 4. If the column name is not in the row's table, the indexer throws
        ' ArgumentException before any conversion takes place.
        CoverageLimitId = dr("coveragelimit_id")
        ' This column is loaded second, so a NULL here leaves only CoverageLimitId set from this
        ' row.
        CoverageCodeVersionGroupingId = dr("coveragecodeversiongrouping_id")
        ' ToString turns a NULL description into an empty string, so the description columns never
        ' fail the load and never yield Nothing.
        LimitDescription = dr("limit_dscr").ToString
        DeductibleDescription = dr("deductible_dscr").ToString
        ' Any numeric column type converts to Double here. A text column holding "500" also
        ' converts, while non-numeric text throws InvalidCastException.
        PerPersonLimit = dr("perperson_limit")
        PerOccurrenceLimit = dr("peroccur_limit")
        Deductible = dr("deductible")
        ' A claim column holding 0 loads as 0, and nothing falls back to the matching policy-side
        ' amount.
        ClaimLimitPerPerson = dr("claim_limit_perperson")
        ClaimLimitPerOccurrence = dr("claim_limit_peroccur")
        ClaimDeductible = dr("claim_deductible")
        ClaimLimitDescription = dr("claim_limit_dscr").ToString
        ClaimDeductibleDescription = dr("claim_deduct_dscr").ToString
        ' No NULL handling applies to the aggregate either, so a coverage without an aggregate
        ' must store a number such as 0 to load at all.
        AggregateLimit = dr("aggregate_limit")
        CoverageCodeVersionId = dr("coveragecodeversion_id")
        CoverageCodeId = dr("coveragecode_id")
        ' LimitOrder is taken as stored; nothing here sorts by it.
        LimitOrder = dr("limitorder")
        ' The implicit Boolean conversion accepts bit and numeric columns, and any nonzero number
        ' reads as True.
        IsStacked = dr("is_stacked")
        ' These implicit Boolean conversions also accept numeric text such as "1" (True) or "0"
        ' (False). Convert.ToBoolean, used for is_no_coveragelimit, rejects such text with
        ' FormatException.
        OtherLimit = dr("other_limit")
        ' A NULL amount throws even when OtherLimit is False, so this column needs a value on
        ' every row.
        OtherDefaultLimitAmount = dr("other_default_limit_amount")
        HideForAgencyUser = dr("hide_for_agency_user")
        ' This is the last of the implicit conversions, so a failure on is_no_coveragelimit still
        ' leaves every earlier property set.
        HideForEmployeeUser = dr("hide_for_employee_user")
        ' Converted explicitly with Convert.ToBoolean. A NULL still throws InvalidCastException,
        ' and a string value must read "True" or "False", ignoring case.
        IsNoCoverageLimit = Convert.ToBoolean(dr("is_no_coveragelimit"))
    End Sub
#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Each property below is a plain field wrapper. Setters store the value without range, NULL or
    ''' consistency checks, so callers can set values that a row load would reject.
    ''' </summary>
    Public Property CoverageLimitId() As Integer
        Get
            Return m_CoverageLimitId
        End Get
        Set(ByVal value As Integer)
            m_CoverageLimitId = value
        End Set
    End Property
    ''' <summary>
    ''' Assigning Nothing is allowed and is kept as Nothing, whereas a row load turns NULL into an
    ''' empty string.
    ''' </summary>
    Public Property LimitDescription() As String
        Get
            Return m_LimitDescription
        End Get
        Set(ByVal value As String)
            m_LimitDescription = value
        End Set
    End Property
    Public Property DeductibleDescription() As String
        Get
            Return m_DeductibleDescription
        End Get
        Set(ByVal value As String)
            m_DeductibleDescription = value
        End Set
    End Property
    ''' <summary>
    ''' Negative or NaN amounts are accepted and stored as given.
    ''' </summary>
    Public Property PerPersonLimit() As Double
        Get
            Return m_PerPersonLimit
        End Get
        Set(ByVal value As Double)
            m_PerPersonLimit = value
        End Set
    End Property
    Public Property PerOccurrenceLimit() As Double
        Get
            Return m_PerOccurrenceLimit
        End Get
        Set(ByVal value As Double)
            m_PerOccurrenceLimit = value
        End Set
    End Property
    Public Property Deductible() As Double
        Get
            Return m_Deductible
        End Get
        Set(ByVal value As Double)
            m_Deductible = value
        End Set
    End Property
    Public Property ClaimLimitPerPerson() As Double
        Get
            Return m_ClaimLimitPerPerson
        End Get
        Set(ByVal value As Double)
            m_ClaimLimitPerPerson = value
        End Set
    End Property
    Public Property ClaimLimitPerOccurrence() As Double
        Get
            Return m_ClaimLimitPerOccurrence
        End Get
        Set(ByVal value As Double)
            m_ClaimLimitPerOccurrence = value
        End Set
    End Property
    Public Property ClaimDeductible() As Double
        Get
            Return m_ClaimDeductible
        End Get
        Set(ByVal value As Double)
            m_ClaimDeductible = value
        End Set
    End Property
    Public Property ClaimLimitDescription() As String
        Get
            Return m_ClaimLimitDescription
        End Get
        Set(ByVal value As String)
            m_ClaimLimitDescription = value
        End Set
    End Property
    Public Property ClaimDeductibleDescription() As String
        Get
            Return m_ClaimDeductibleDescription
        End Get
        Set(ByVal value As String)
            m_ClaimDeductibleDescription = value
        End Set
    End Property
    ''' <summary>
    ''' Setting AggregateLimit does not adjust or check the per-person or per-occurrence amounts.
    ''' </summary>
    Public Property AggregateLimit() As Double
        Get
            Return m_AggregateLimit
        End Get
        Set(ByVal value As Double)
            m_AggregateLimit = value
        End Set
    End Property
    Public Property CoverageCodeVersionId() As Integer
        Get
            Return m_CoverageCodeVersionId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeVersionId = value
        End Set
    End Property
    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeId = value
        End Set
    End Property
    ''' <summary>
    ''' The setter only writes the field, so any collection already holding this object keeps its
    ''' existing order.
    ''' </summary>
    Public Property LimitOrder() As Integer
        Get
            Return m_LimitOrder
        End Get
        Set(ByVal value As Integer)
            m_LimitOrder = value
        End Set
    End Property
    Public Property IsStacked() As Boolean
        Get
            Return m_IsStacked
        End Get
        Set(ByVal value As Boolean)
            m_IsStacked = value
        End Set
    End Property
    Public Property CoverageCodeVersionGroupingId() As Integer
        Get
            Return m_CoverageCodeVersionGroupingId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeVersionGroupingId = value
        End Set
    End Property
    ''' <summary>
    ''' Setting OtherLimit leaves OtherDefaultLimitAmount unchanged, so callers must read both
    ''' values.
    ''' </summary>
    Public Property OtherLimit() As Boolean
        Get
            Return m_OtherLimit
        End Get
        Set(ByVal value As Boolean)
            m_OtherLimit = value
        End Set
    End Property
    Public Property OtherDefaultLimitAmount() As Double
        Get
            Return m_OtherDefaultLimitAmount
        End Get
        Set(ByVal value As Double)
            m_OtherDefaultLimitAmount = value
        End Set
    End Property
    Public Property HideForAgencyUser() As Boolean
        Get
            Return m_HideForAgencyUser
        End Get
        Set(ByVal value As Boolean)
            m_HideForAgencyUser = value
        End Set
    End Property
    Public Property HideForEmployeeUser() As Boolean
        Get
            Return m_HideForEmployeeUser
        End Get
        Set(ByVal value As Boolean)
            m_HideForEmployeeUser = value
        End Set
    End Property
    ''' <summary>
    ''' Setting True here leaves the amount fields untouched, and nothing in this class zeroes them.
    ''' </summary>
    Public Property IsNoCoverageLimit() As Boolean
        Get
            Return m_IsNoCoverageLimit
        End Get
        Set(ByVal value As Boolean)
            m_IsNoCoverageLimit = value
        End Set
    End Property

#End Region

End Class
End Namespace
