' Describes an agency's standing for a company, state and LOB. It holds four IdValue ids,
' establish, suspend and close dates as InsDateTime, and strings for the LOB name, the state and
' the company name. Its fields are Private and it has no DataTable attribute, unlike the classes
' beside it. Setters pass changes to SetFieldValue. Three callbacks turn blank strings and empty
' dates into nothing before writing, and restore empty values after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class CompanyStateLOBABT
		Inherits InsObject

#Region " Field Declarations "
		''' <summary>
		''' No callback touches the IdValue fields, so their serialized form depends on IdValue
		''' alone.
		''' </summary>
		<DataField("agency_id"), DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
		Private m_AgencyID As IdValue

		<DataField("company_id"), DataMember(Name:="CompanyID", EmitDefaultValue:=False)>
		Private m_CompanyID As IdValue

		<DataField("state_id"), DataMember(Name:="StateID", EmitDefaultValue:=False)>
		Private m_StateID As IdValue

		<DataField("lob_id"), DataMember(Name:="LobID", EmitDefaultValue:=False)>
		Private m_LobID As IdValue

		''' <summary>
		''' The three dates share one pattern in the callbacks: empty becomes nothing before
		''' writing, and nothing becomes empty afterwards.
		''' </summary>
		<DataField("establish_date"), DataMember(Name:="EstablishDate", EmitDefaultValue:=False)>
		Private m_EstablishDate As InsDateTime

		<DataField("suspend_date"), DataMember(Name:="SuspendDate", EmitDefaultValue:=False)>
		Private m_SuspendDate As InsDateTime

		<DataField("close_date"), DataMember(Name:="CloseDate", EmitDefaultValue:=False)>
		Private m_CloseDate As InsDateTime

		<DataField("lobname"), DataMember(Name:="LobName", EmitDefaultValue:=False)>
		Private m_LobName As String

		<DataField("state"), DataMember(Name:="State", EmitDefaultValue:=False)>
		Private m_State As String

		<DataField("companyname"), DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
		Private m_CompanyName As String

#End Region


#Region " Public Properties "
		Public Property AgencyID() As IdValue
			Get
				Return m_AgencyID
			End Get

			Set(value As IdValue)
				' SetFieldValue is called without an explicit type argument here; Visual Basic
				' infers it from the arguments, IdValue for this property.
				Me.SetFieldValue(m_AgencyID, value, "AgencyID", True)
			End Set
		End Property

		Public Property CompanyID() As IdValue
			Get
				Return m_CompanyID
			End Get

			Set(value As IdValue)
				Me.SetFieldValue(m_CompanyID, value, "CompanyID", True)
			End Set
		End Property

		Public Property StateID() As IdValue
			Get
				Return m_StateID
			End Get

			Set(value As IdValue)
				Me.SetFieldValue(m_StateID, value, "StateID", True)
			End Set
		End Property

		Public Property LobID() As IdValue
			Get
				Return m_LobID
			End Get

			Set(value As IdValue)
				Me.SetFieldValue(m_LobID, value, "LobID", True)
			End Set
		End Property

		Public Property EstablishDate() As InsDateTime
			Get
				Return m_EstablishDate
			End Get

			Set(value As InsDateTime)
				Me.SetFieldValue(m_EstablishDate, value, "EstablishDate", True)
			End Set
		End Property

		Public Property SuspendDate() As InsDateTime
			Get
				Return m_SuspendDate
			End Get

			Set(value As InsDateTime)
				Me.SetFieldValue(m_SuspendDate, value, "SuspendDate", True)
			End Set
		End Property

		Public Property CloseDate() As InsDateTime
			Get
				Return m_CloseDate
			End Get

			Set(value As InsDateTime)
				Me.SetFieldValue(m_CloseDate, value, "CloseDate", True)
			End Set
		End Property

		Public Property LobName As String
			Get
				Return m_LobName
			End Get
			Set(value As String)
				Me.SetFieldValue(m_LobName, value, "LobName", True)
			End Set
		End Property

		Public Property State As String
			Get
				Return m_State
			End Get
			Set(value As String)
				Me.SetFieldValue(m_State, value, "State", True)
			End Set
		End Property

		Public Property CompanyName As String
			Get
				Return m_CompanyName
			End Get
			Set(value As String)
				Me.SetFieldValue(m_CompanyName, value, "CompanyName", True)
			End Set
		End Property

#End Region

		
#Region " Serialization / Deserialization "

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			' Each of the three strings is cleared to Nothing when blank, so EmitDefaultValue
			' False leaves it out; a LobName of "  " is not written at all.
			If String.IsNullOrWhiteSpace(m_LobName) Then
				m_LobName = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_State) Then
				m_State = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_CompanyName) Then
				m_CompanyName = Nothing
			End If

			' Each empty date is switched to its nothing state before writing.
			If m_EstablishDate.IsEmpty() Then
				m_EstablishDate.SetToNothing()
			End If

			If m_SuspendDate.IsEmpty() Then
				m_SuspendDate.SetToNothing()
			End If

			If m_CloseDate.IsEmpty() Then
				m_CloseDate.SetToNothing()
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			
			' Undoes the pre-write changes so the object stays usable in memory; strings come back
			' as String.Empty rather than their original whitespace.
			If m_LobName Is Nothing Then
				m_LobName = String.Empty
			End If

			If m_State Is Nothing Then
				m_State = String.Empty
			End If

			If m_CompanyName Is Nothing Then
				m_CompanyName = String.Empty
			End If

			' Dates left in the nothing state by OnSerializingMethod return to empty.
			If m_EstablishDate.IsNothing() Then
				m_EstablishDate.SetToEmpty()
			End If

			If m_SuspendDate.IsNothing() Then
				m_SuspendDate.SetToEmpty()
			End If

			If m_CloseDate.IsNothing() Then
				m_CloseDate.SetToEmpty()
			End If
			
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' Strings absent from the input stay Nothing after reading and are set to String.Empty
			' here.
			If m_LobName Is Nothing Then
				m_LobName = String.Empty
			End If

			If m_State Is Nothing Then
				m_State = String.Empty
			End If

			If m_CompanyName Is Nothing Then
				m_CompanyName = String.Empty
			End If

			' Dates read back in the nothing state are set to empty, the same state that
			' OnSerializedMethod restores.
			If m_EstablishDate.IsNothing() Then
				m_EstablishDate.SetToEmpty()
			End If

			If m_SuspendDate.IsNothing() Then
				m_SuspendDate.SetToEmpty()
			End If

			If m_CloseDate.IsNothing() Then
				m_CloseDate.SetToEmpty()
			End If
		End Sub

#End Region
	End Class

End Namespace
