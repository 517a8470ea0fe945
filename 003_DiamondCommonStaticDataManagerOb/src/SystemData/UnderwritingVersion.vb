' Holds one underwriting version record: its own id and a version id, a start/end date range, a
' renewal effective/expiration range, the names of an underwriting object, XML file, assembly and
' class, and two exclusion flags for new business and renewal. An instance is built empty or from
' a DataRow or DataRowView. The row constructors pass the row to GenericSystemObject, and the
' LoadObjectSpecificFromDataRow override copies each column through the matching property setter.
' For DataContract serialization, the private fields carry the DataMember names, so the wire names
' come from those attributes rather than from the properties.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class UnderwritingVersion
        Inherits GenericSystemObject

#Region "Declarations"

        ''' <summary>
        ''' DataContract serialization reads and writes these fields directly and skips the property
        ''' setters, so renaming a Name value changes the serialized contract.
        ''' </summary>
        <DataMember(Name:="UnderwritingVersionId")> _
        Private m_UnderwritingVersionId As Integer

        <DataMember(Name:="VersionId")> _
        Private m_VersionId As Integer

        ''' <summary>
        ''' An unloaded instance leaves all four DateTime fields at DateTime.MinValue, because
        ''' DateTime is a value type.
        ''' </summary>
        <DataMember(Name:="StartDate")> _
        Private m_StartDate As DateTime

        <DataMember(Name:="EndDate")> _
        Private m_EndDate As DateTime

        <DataMember(Name:="RenewalEffectiveDate")> _
        Private m_RenewalEffectiveDate As DateTime

        <DataMember(Name:="RenewalExpirationDate")> _
        Private m_RenewalExpirationDate As DateTime

        <DataMember(Name:="UnderwritingObject")> _
        Private m_UnderwritingObject As String

        <DataMember(Name:="UnderwritingXmlFilename")> _
        Private m_UnderwritingXmlFilename As String

        <DataMember(Name:="UnderwritingAssemblyname")> _
        Private m_UnderwritingAssemblyname As String

        <DataMember(Name:="UnderwritingClassname")> _
        Private m_UnderwritingClassname As String

        <DataMember(Name:="ExcludeFromNewBusiness")> _
        Private m_ExcludeFromNewBusiness As Boolean

        <DataMember(Name:="ExcludeFromRenewal")> _
        Private m_ExcludeFromRenewal As Boolean

#End Region

#Region "Class Constructors"

        ''' <summary>
        ''' ctor: constructor for the UnderwritingVersion class
        ''' </summary>
        ''' <remarks>A default constructor for the UnderwritingVersion class.</remarks>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' ctor: constructor for the UnderwritingVersion class which takes a data row
        ''' </summary>
        ''' <remarks>A constructor for the UnderwritingVersion class that creates and populates the object based on the passed Data Row.</remarks>
        Public Sub New(ByVal drv As DataRowView)
            ' Hands the view's underlying DataRow to the base, so both row constructors end in the
            ' same base DataRow constructor.
            MyBase.new(drv.Row)
        End Sub

        ''' <summary>
        ''' ctor: constructor for the UnderwritingVersion class
        ''' </summary>
        ''' <remarks>A constructor for the UnderwritingVersion class that creates and populates the object based on the passed Data Row.</remarks>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Inherited Functions"

        ''' <summary>
        ''' Every column named here must be present in the row, or the indexer throws. The Integer,
        ''' Boolean and DateTime columns must also be non-null, because CType and Convert.ToDateTime
        ''' throw InvalidCastException on DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' CType on the boxed column value converts rather than only unboxing, so a numeric
            ' column holding 1 becomes 1 here. In a Boolean column, a value of 1 becomes True.
            Me.UnderwritingVersionId = CType(dr("underwritingversion_id"), Integer)
            Me.VersionId = CType(dr("version_id"), Integer)
            ' Convert.ToDateTime also accepts string column values and parses them with the
            ' current culture, so "2/3/2020" can land on different days under different cultures.
            Me.StartDate = Convert.ToDateTime(dr("uv_start_date"))
            Me.EndDate = Convert.ToDateTime(dr("uv_end_date"))
            Me.RenewalEffectiveDate = Convert.ToDateTime(dr("uv_ren_eff_date"))
            Me.RenewalExpirationDate = Convert.ToDateTime(dr("uv_ren_exp_date"))
            ' ToString turns DBNull into an empty string, so after a load the four string
            ' properties hold "" rather than Nothing when the column is null.
            Me.UnderwritingObject = dr("underwriting_object").ToString
            Me.ExcludeFromNewBusiness = CType(dr("exclude_from_new_business"), Boolean)
            Me.ExcludeFromRenewal = CType(dr("exclude_from_renewal"), Boolean)
            ' Unlike its neighbours, this column name has no underscores between its words.
            Me.UnderwritingXmlFilename = dr("underwritingxmlfilename").ToString
            Me.UnderwritingAssemblyname = dr("underwriting_assemblyname").ToString
            Me.UnderwritingClassname = dr("underwriting_classname").ToString

        End Sub

#End Region

#Region "Class Properties"

        Public Property UnderwritingVersionId() As Integer
            Get
                Return Me.m_UnderwritingVersionId
            End Get
            Set(ByVal Value As Integer)
                Me.m_UnderwritingVersionId = Value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal Value As Integer)
                Me.m_VersionId = Value
            End Set
        End Property

        Public Property StartDate() As DateTime
            Get
                Return Me.m_StartDate
            End Get
            Set(ByVal Value As DateTime)
                Me.m_StartDate = Value
            End Set
        End Property

        Public Property EndDate() As DateTime
            Get
                Return Me.m_EndDate
            End Get
            Set(ByVal Value As DateTime)
                Me.m_EndDate = Value
            End Set
        End Property

        ''' <summary>
        ''' The renewal range is loaded separately from StartDate/EndDate. Nothing in this class
        ''' checks that either range is ordered or that the two ranges relate to each other.
        ''' </summary>
        Public Property RenewalEffectiveDate() As DateTime
            Get
                Return Me.m_RenewalEffectiveDate
            End Get
            Set(ByVal Value As DateTime)
                Me.m_RenewalEffectiveDate = Value
            End Set
        End Property

        Public Property RenewalExpirationDate() As DateTime
            Get
                Return Me.m_RenewalExpirationDate
            End Get
            Set(ByVal Value As DateTime)
                Me.m_RenewalExpirationDate = Value
            End Set
        End Property

        Public Property UnderwritingObject() As String
            Get
                Return Me.m_UnderwritingObject
            End Get
            Set(ByVal Value As String)
                Me.m_UnderwritingObject = Value
            End Set
        End Property

        Public Property UnderwritingXmlFilename() As String
            Get
                Return Me.m_UnderwritingXmlFilename
            End Get
            Set(ByVal Value As String)
                Me.m_UnderwritingXmlFilename = Value
            End Set
        End Property

        Public Property UnderwritingAssemblyname() As String
            Get
                Return Me.m_UnderwritingAssemblyname
            End Get
            Set(ByVal Value As String)
                Me.m_UnderwritingAssemblyname = Value
            End Set
        End Property

        Public Property UnderwritingClassname() As String
            Get
                Return Me.m_UnderwritingClassname
            End Get
            Set(ByVal Value As String)
                Me.m_UnderwritingClassname = Value
            End Set
        End Property

        ''' <summary>
        ''' Both exclusion flags are plain stored values. Any decision to skip this version for new
        ''' business or renewal is made by code outside this class.
        ''' </summary>
        Public Property ExcludeFromNewBusiness() As Boolean
            Get
                Return Me.m_ExcludeFromNewBusiness
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ExcludeFromNewBusiness = Value
            End Set
        End Property

        Public Property ExcludeFromRenewal() As Boolean
            Get
                Return Me.m_ExcludeFromRenewal
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ExcludeFromRenewal = Value
            End Set
        End Property
#End Region

    End Class
End Namespace
