' Holds one link row joining a coverage code id, a program type id, a form type id and a
' CompanyStateLob id over a start/end date range. Its fields are Protected rather than Private, so
' derived classes can set them directly without going through the properties. The load override
' reads integers with CInt and dates through a string round trip, and stops at the first column
' that fails to convert.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ProgramTypeExcludedCoverageCodeLink
		Inherits GenericDescriptionSystemObject

#Region "Private Members"
        ''' <summary>
        ''' Serialized as CoverageCodeId; the data-contract name, not the field name, fixes the wire
        ''' format.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CoverageCodeId")> _
        Protected m_CoverageCodeId As Integer

        <System.Runtime.Serialization.DataMember(Name:="ProgramTypeId")> _
        Protected m_ProgramTypeId As Integer

        <System.Runtime.Serialization.DataMember(Name:="FormTypeId")> _
        Protected m_FormTypeId As Integer

        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId")> _
        Protected m_CompanyStateLobId As Integer

        <System.Runtime.Serialization.DataMember(Name:="StartDate")> _
        Protected m_StartDate As DateTime

        <System.Runtime.Serialization.DataMember(Name:="EndDate")> _
        Protected m_EndDate As DateTime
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

        ''' <summary>
        ''' CInt throws InvalidCastException on a database null, and properties assigned before a
        ''' failing column keep their new values.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CoverageCodeId = CInt(dr("coveragecode_id"))
            ProgramTypeId = CInt(dr("programtype_id"))
            FormTypeId = CInt(dr("formtype_id"))
            CompanyStateLobId = CInt(dr("companystatelob_id"))
            ' The date is formatted to text and parsed back by CDate under the current culture, so
            ' only what that culture's default format prints survives, which drops fractions of a
            ' second.
            StartDate = CDate(dr("start_date").ToString)
            EndDate = CDate(dr("end_date").ToString)
		End Sub

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Plain accessors over the Protected fields; a derived class writing m_CoverageCodeId
        ''' directly produces the same state as using this setter.
        ''' </summary>
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property

        Public Property ProgramTypeId() As Integer
            Get
                Return m_ProgramTypeId
            End Get
            Set(ByVal value As Integer)
                m_ProgramTypeId = value
            End Set
        End Property

        Public Property FormTypeId() As Integer
            Get
                Return m_FormTypeId
            End Get
            Set(ByVal value As Integer)
                m_FormTypeId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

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
#End Region
	End Class

End Namespace
