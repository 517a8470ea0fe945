' Holds one print rule row: its own id, ids for a print event, a CompanyStateLob entry and a print
' library, and an Effective/Expiration date pair. It derives from GenericSystemObject rather than
' a description-carrying base, and every field is serialized under an explicit data-contract name,
' so renaming a field leaves the wire format unchanged.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PrintRule
		Inherits GenericSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrintRuleId")> _
        Private m_PrintRuleId As Integer

        <System.Runtime.Serialization.DataMember(Name:="PrintEventId")> _
        Private m_PrintEventId As Integer

        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId")> _
        Private m_CompanyStateLobId As Integer

        <System.Runtime.Serialization.DataMember(Name:="PrintLibraryId")> _
        Private m_PrintLibraryId As Integer

        <System.Runtime.Serialization.DataMember(Name:="Effective")> _
        Private m_Effective As DateTime

        <System.Runtime.Serialization.DataMember(Name:="Expiration")> _
        Private m_Expiration As DateTime
#End Region

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Passes drv.Row on, so a view is handled exactly like a bare row.
		''' </summary>
		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub
#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Integer ids go through CType, which also accepts numeric strings or other numeric types;
        ''' the dates go through Convert.ToDateTime, which parses string values with the current
        ''' culture. A database null in any column throws InvalidCastException, leaving the later
        ''' properties unset.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PrintRuleId = CType(dr("printrule_id"), Integer)
            PrintEventId = CType(dr("printevent_id"), Integer)
            CompanyStateLobId = CType(dr("companystatelob_id"), Integer)
            PrintLibraryId = CType(dr("printlibrary_id"), Integer)
            ' The dates are copied as stored; nothing here checks that Effective precedes
            ' Expiration.
            Effective = Convert.ToDateTime(dr("effective"))
            Expiration = Convert.ToDateTime(dr("expiration"))
		End Sub

#End Region

        ''' <summary>
        ''' Plain get/set; the setter accepts any Integer, including 0 or negatives, without checks.
        ''' </summary>
        Public Property PrintRuleId() As Integer
            Get
                Return m_PrintRuleId
            End Get
            Set(ByVal value As Integer)
                m_PrintRuleId = value
            End Set
        End Property

        Public Property PrintEventId() As Integer
            Get
                Return m_PrintEventId
            End Get
            Set(ByVal value As Integer)
                m_PrintEventId = value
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

        Public Property PrintLibraryId() As Integer
            Get
                Return m_PrintLibraryId
            End Get
            Set(ByVal value As Integer)
                m_PrintLibraryId = value
            End Set
        End Property

        Public Property Effective() As DateTime
            Get
                Return m_Effective
            End Get
            Set(ByVal value As DateTime)
                m_Effective = value
            End Set
        End Property

        Public Property Expiration() As DateTime
            Get
                Return m_Expiration
            End Get
            Set(ByVal value As DateTime)
                m_Expiration = value
            End Set
        End Property
	End Class

End Namespace
