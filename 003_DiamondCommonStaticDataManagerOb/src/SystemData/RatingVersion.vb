' Holds one rating version row: its ids, the date windows for new and renewal business, flags that
' exclude it from either or bypass rating, a pass count, a round-to id, and the XML file, assembly
' and class names the row lists. The load override copies eighteen columns in a fixed order, so a
' column that fails to convert leaves earlier properties set and later ones untouched. Each field
' carries an explicit data-contract name, keeping the wire names fixed if fields are renamed, and
' RatingId is the only member serialized under its own property name.
Imports Diamond.Common.Attributes
Namespace SystemData
    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RatingVersion
        Inherits GenericSystemObject

#Region "Fields"

        ''' <summary>
        ''' Names engine_version, the same column the load override reads, so renaming the column
        ''' must change both places.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("engine_version")>
        <System.Runtime.Serialization.DataMember(Name:="EngineVersion")>
        Private m_EngineVersion As Byte

        ''' <summary>
        ''' Auto-implemented, so it has no m_ field like the rest; its unnamed DataMember serializes
        ''' it as RatingId.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()>
        Public Property RatingId As Integer

        <System.Runtime.Serialization.DataMember(Name:="RatingVersionId")>
        Private m_RatingVersionId As Integer

        <System.Runtime.Serialization.DataMember(Name:="VersionId")>
        Private m_VersionId As Integer

        ''' <summary>
        ''' RateObject keeps whatever text the row holds; nothing here parses it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RateObject")>
        Private m_RateObject As String

        <System.Runtime.Serialization.DataMember(Name:="StartDate")>
        Private m_StartDate As DateTime

        <System.Runtime.Serialization.DataMember(Name:="EndDate")>
        Private m_EndDate As DateTime

        <System.Runtime.Serialization.DataMember(Name:="RenewalEffectiveDate")>
        Private m_RenewalEffectiveDate As DateTime

        <System.Runtime.Serialization.DataMember(Name:="RenewalExpirationDate")>
        Private m_RenewalExpirationDate As DateTime

        <System.Runtime.Serialization.DataMember(Name:="RatingXmlFilename")>
        Private m_RatingXmlFilename As String

        <System.Runtime.Serialization.DataMember(Name:="RateAssemblyName")>
        Private m_RateAssemblyName As String

        <System.Runtime.Serialization.DataMember(Name:="RateClassName")>
        Private m_RateClassName As String

        <System.Runtime.Serialization.DataMember(Name:="ExcludeFromNewBusiness")>
        Private m_ExcludeFromNewBusiness As Boolean

        <System.Runtime.Serialization.DataMember(Name:="ExcludeFromRenewal")>
        Private m_ExcludeFromRenewal As Boolean

        ''' <summary>
        ''' Starts at 1 for an object built without a row; data-contract deserialization skips field
        ''' initializers, so a message lacking this member leaves it at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="NumberOfRatingPasses")>
        Private m_NumberOfRatingPasses As Integer = 1

        <System.Runtime.Serialization.DataMember(Name:="WrittenPremiumRoundToId")>
        Private m_WrittenPremiumRoundToId As Integer

        <System.Runtime.Serialization.DataMember(Name:="InsightVersion")>
        Private m_InsightVersion As String

        <System.Runtime.Serialization.DataMember(Name:="BypassRating")>
        Private m_BypassRating As Boolean

#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "Public Methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' DirectCast does no conversion: the value must already be a boxed Byte, and an Int16
            ' or Int32 value throws InvalidCastException.
            Me.EngineVersion = DirectCast(dr("engine_version"), Byte)
            ' Convert.ToInt32 rounds fractional values to the nearest even integer, so 2.5 becomes
            ' 2 and 3.5 becomes 4, and it throws on a database null.
            Me.RatingId = Convert.ToInt32(dr("rating_id"))
            Me.RatingVersionId = CType(dr("ratingversion_id"), Integer)
            Me.VersionId = CType(dr("version_id"), Integer)
            ' ToString does not throw on a database null, so the five text properties load from
            ' null columns, while the numeric, date and flag columns throw.
            Me.RateObject = dr("rate_object").ToString
            ' The date columns carry an rv_ prefix and the renewal pair is shortened to
            ' rv_ren_eff_date and rv_ren_exp_date, so the feeding query must alias them exactly.
            Me.StartDate = Convert.ToDateTime(dr("rv_start_date"))
            Me.EndDate = Convert.ToDateTime(dr("rv_end_date"))
            Me.RenewalEffectiveDate = Convert.ToDateTime(dr("rv_ren_eff_date"))
            Me.RenewalExpirationDate = Convert.ToDateTime(dr("rv_ren_exp_date"))
            ' CType to Boolean keeps a bit column's Boolean and treats numbers as False only when
            ' 0; a null throws InvalidCastException.
            Me.ExcludeFromNewBusiness = CType(dr("exclude_from_new_business"), Boolean)
            Me.ExcludeFromRenewal = CType(dr("exclude_from_renewal"), Boolean)
            Me.RatingXmlFilename = dr("ratingxmlfilename").ToString
            Me.RateAssemblyName = dr("rate_assemblyname").ToString
            Me.RateClassName = dr("rate_classname").ToString
            ' Overwrites the default of 1 with the stored value; a null here throws instead of
            ' falling back to 1.
            Me.NumberOfRatingPasses = CType(dr("number_of_rating_passes"), Integer)
            Me.WrittenPremiumRoundToId = CType(dr("writtenpremium_roundto_id"), Integer)
            Me.InsightVersion = dr("insight_version").ToString
            Me.BypassRating = CType(dr("bypass_rating"), Boolean)
        End Sub

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Byte holds 0 to 255, matching the strict Byte read in the load override.
        ''' </summary>
        Public Property EngineVersion() As Byte
            Get
                Return m_EngineVersion
            End Get
            Set(ByVal value As Byte)
                m_EngineVersion = value
            End Set
        End Property
        Public Property RatingVersionId() As Integer
            Get
                Return m_RatingVersionId
            End Get
            Set(ByVal value As Integer)
                m_RatingVersionId = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property RateObject() As String
            Get
                Return m_RateObject
            End Get
            Set(ByVal value As String)
                m_RateObject = value
            End Set
        End Property

        ''' <summary>
        ''' StartDate and EndDate come from rv_start_date and rv_end_date, not from columns named
        ''' after the properties.
        ''' </summary>
        Public Property StartDate() As DateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As DateTime)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate() As DateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As DateTime)
                m_EndDate = value
            End Set
        End Property

        ''' <summary>
        ''' Loaded from rv_ren_eff_date and kept apart from StartDate; nothing here relates the two
        ''' windows.
        ''' </summary>
        Public Property RenewalEffectiveDate() As DateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_RenewalEffectiveDate = value
            End Set
        End Property

        Public Property RenewalExpirationDate() As DateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal value As DateTime)
                m_RenewalExpirationDate = value
            End Set
        End Property

        Public Property RatingXmlFilename() As String
            Get
                Return m_RatingXmlFilename
            End Get
            Set(ByVal value As String)
                m_RatingXmlFilename = value
            End Set
        End Property

        Public Property RateAssemblyName() As String
            Get
                Return m_RateAssemblyName
            End Get
            Set(ByVal value As String)
                m_RateAssemblyName = value
            End Set
        End Property

        Public Property RateClassName() As String
            Get
                Return m_RateClassName
            End Get
            Set(ByVal value As String)
                m_RateClassName = value
            End Set
        End Property

        Public Property ExcludeFromNewBusiness() As Boolean
            Get
                Return m_ExcludeFromNewBusiness
            End Get
            Set(ByVal value As Boolean)
                m_ExcludeFromNewBusiness = value
            End Set
        End Property

        Public Property ExcludeFromRenewal() As Boolean
            Get
                Return m_ExcludeFromRenewal
            End Get
            Set(ByVal value As Boolean)
                m_ExcludeFromRenewal = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores any Integer as given, including 0 or negative values.
        ''' </summary>
        Public Property NumberOfRatingPasses() As Integer
            Get
                Return m_NumberOfRatingPasses
            End Get
            Set(ByVal value As Integer)
                m_NumberOfRatingPasses = value
            End Set
        End Property

        ''' <summary>
        ''' Holds only the id read from writtenpremium_roundto_id; no rounding happens in this
        ''' class.
        ''' </summary>
        Public Property WrittenPremiumRoundToId() As Integer
            Get
                Return m_WrittenPremiumRoundToId
            End Get
            Set(ByVal value As Integer)
                m_WrittenPremiumRoundToId = value
            End Set
        End Property

        Public Property InsightVersion() As String
            Get
                Return m_InsightVersion
            End Get
            Set(ByVal value As String)
                m_InsightVersion = value
            End Set
        End Property

        ''' <summary>
        ''' Loaded from bypass_rating with the same CType Boolean rules as the exclusion flags.
        ''' </summary>
        Public Property BypassRating() As Boolean
            Get
                Return m_BypassRating
            End Get
            Set(ByVal value As Boolean)
                m_BypassRating = value
            End Set
        End Property
#End Region
    End Class

End Namespace
