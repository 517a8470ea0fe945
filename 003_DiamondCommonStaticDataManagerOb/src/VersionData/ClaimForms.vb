' Maps one row of a claim-forms table onto a serializable object. The constructors that take a row
' or row view pass it straight to GenericVersionObject, and the overridden
' LoadObjectSpecificFromDataRow copies nine columns into private fields through the public
' properties. Every field carries an explicit DataMember name, so the data-contract wire names
' stay the same even if a field or property is renamed. The properties are plain get/set pairs
' with no range or null checks.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMFORMS table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimForms
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimFormsId")> Private m_ClaimFormsId As Integer
		''' <summary>
		''' Filled from eff_date by Convert.ToDateTime. A string column is parsed using the current
		''' culture, and a DBNull value raises InvalidCastException.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="EffectiveDate")> Private m_EffectiveDate As DateTime
		<System.Runtime.Serialization.DataMember(Name:="ExpirationDate")> Private m_ExpirationDate As DateTime
		<System.Runtime.Serialization.DataMember(Name:="FormNumber")> Private m_FormNumber As String
		<System.Runtime.Serialization.DataMember(Name:="DisplayOrder")> Private m_DisplayOrder As Integer
		<System.Runtime.Serialization.DataMember(Name:="ClaimFormLevelId")> Private m_ClaimFormLevelId As Integer
		<System.Runtime.Serialization.DataMember(Name:="PrintLibraryId")> Private m_PrintLibraryId As Integer
		<System.Runtime.Serialization.DataMember(Name:="ReportId")> Private m_ReportId As Integer
		<System.Runtime.Serialization.DataMember(Name:="ClaimFormGroupId")> Private m_ClaimFormGroupId As Integer
#End Region

		''' <summary>
		''' Leaves every field at its default: the Integers 0, FormNumber Nothing and both dates
		''' DateTime.MinValue.
		''' </summary>
		Public Sub New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		''' <summary>
		''' Each column named here must exist in the row, or the DataRow indexer throws
		''' ArgumentException. The Integer columns go through CType, which accepts any numeric or
		''' numeric-string value but throws on DBNull. A fractional value is rounded to even, so a
		''' decimal 2.5 becomes 2 and 3.5 becomes 4.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			Me.ClaimFormsId = CType(dr("claimforms_id"), Integer)
			Me.EffectiveDate = Convert.ToDateTime(dr("eff_date"))
			Me.ExpirationDate = Convert.ToDateTime(dr("exp_date"))
			' ToString turns a DBNull form_number into an empty string instead of failing. After a
			' load FormNumber is therefore never Nothing, unlike after the parameterless
			' constructor.
			Me.FormNumber = dr("form_number").ToString
			Me.DisplayOrder = CType(dr("display_order"), Integer)
			Me.ClaimFormLevelId = CType(dr("claimformlevel_id"), Integer)
			Me.PrintLibraryId = CType(dr("printlibrary_id"), Integer)
			Me.ReportId = CType(dr("report_id"), Integer)
			Me.ClaimFormGroupId = CType(dr("claimformgroup_id"), Integer)
		End Sub

#Region "Properties"
		Public Property ClaimFormsId() As Integer
			Get
				Return m_ClaimFormsId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimFormsId = Value
			End Set
		End Property

		Public Property EffectiveDate() As DateTime
			Get
				Return m_EffectiveDate
			End Get
			Set(ByVal Value As DateTime)
				m_EffectiveDate = Value
			End Set
		End Property

		Public Property ExpirationDate() As DateTime
			Get
				Return m_ExpirationDate
			End Get
			Set(ByVal Value As DateTime)
				m_ExpirationDate = Value
			End Set
		End Property

		Public Property FormNumber() As String
			Get
				Return m_FormNumber
			End Get
			Set(ByVal Value As String)
				m_FormNumber = Value
			End Set
		End Property

		Public Property DisplayOrder() As Integer
			Get
				Return m_DisplayOrder
			End Get
			Set(ByVal Value As Integer)
				m_DisplayOrder = Value
			End Set
		End Property

		Public Property ClaimFormLevelId() As Integer
			Get
				Return m_ClaimFormLevelId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimFormLevelId = Value
			End Set
		End Property

		Public Property PrintLibraryId() As Integer
			Get
				Return m_PrintLibraryId
			End Get
			Set(ByVal Value As Integer)
				m_PrintLibraryId = Value
			End Set
		End Property

		Public Property ReportId() As Integer
			Get
				Return m_ReportId
			End Get
			Set(ByVal Value As Integer)
				m_ReportId = Value
			End Set
		End Property

		Public Property ClaimFormGroupId() As Integer
			Get
				Return m_ClaimFormGroupId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimFormGroupId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
