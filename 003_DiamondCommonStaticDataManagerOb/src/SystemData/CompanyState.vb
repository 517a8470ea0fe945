' Holds one company-and-state record loaded from a DataRow. Its Active flag is read-only to
' callers and is set only by the loader or by deserialization of its field.
Imports System.Runtime.Serialization

Namespace SystemData
	<Serializable()> _
	<Global.System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class CompanyState
		Inherits GenericSystemObject
		''' <summary>
		''' Unlike the other fields this one is Public, so code can change it either here or through
		''' the CompanyId property, and both routes have the same effect.
		''' </summary>
		<DataMember(Name:="CompanyId")> _
		Public m_CompanyId As Integer

		<DataMember(Name:="StateId")> _
		Private m_StateId As Integer
		<DataMember(Name:="State")> _
		Private m_State As String
		<DataMember(Name:="StateName")> _
		Private m_StateName As String
		<DataMember(Name:="Active")> _
		Private m_Active As Boolean


		Public Sub New()
			' NOOP
		End Sub


		Public Sub New(drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
			CompanyId = Convert.ToInt32(dr("company_id"))
			StateId = Convert.ToInt32(dr("state_id"))
			State = Convert.ToString(dr("state"))
			' StateName joins the state and statename columns with two spaces, so state "OH" and
			' statename "Ohio" give "OH  Ohio". Convert.ToString turns a DBNull in either column
			' into an empty string instead of throwing.
			StateName = Convert.ToString(dr("state")) & "  " & Convert.ToString(dr("statename"))
			' Active has no setter, so the loader writes the field directly. Convert.ToBoolean
			' throws on DBNull here, while the other columns have already been assigned.
			m_Active = Convert.ToBoolean(dr("active"))
		End Sub

		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(value As Integer)
				m_CompanyId = value
			End Set
		End Property

		Public Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(value As Integer)
				m_StateId = value
			End Set
		End Property

		Public Property State() As String
			Get
				Return m_State
			End Get
			Set(value As String)
				m_State = value
			End Set
		End Property

		Public Property StateName() As String
			Get
				Return m_StateName
			End Get
			Set(value As String)
				m_StateName = value
			End Set
		End Property

		Public ReadOnly Property Active() As Boolean
			Get
				Return m_Active
			End Get
		End Property
	End Class

End Namespace
