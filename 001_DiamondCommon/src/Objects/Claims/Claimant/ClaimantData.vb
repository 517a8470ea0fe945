' Holds one claimant's record on a claim: identifiers, a nested Claimant, financial data, several
' counts, sticky-note text, tab settings, and lists of vehicles, properties, activities and
' visits, all carried as data-contract members. Most setters pass through the inherited
' SetFieldValue, with True as the last argument for scalar values and False for object and
' collection values. The sticky-note strings, Activities and Visits assign their fields directly
' instead. Several getters create an empty object on first read so callers can chain into them.
' The Children property exposes five of the object-valued members by name. Three serialization
' callbacks keep blank sticky-note strings out of the payload and non-null in memory.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
	<Serializable>
	<DataContractAttribute(Name:="ClaimantData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Partial Public Class ClaimantData
		Inherits InsObject

#Region " Properties - Tables "
#End Region

#Region " Child Collections "
#End Region

#Region " Properties - Fields "

		''' <summary>
		''' Because EmitDefaultValue is False, a zero here is left out of the serialized output and
		''' reads back as zero. The same holds for every Integer member in this class, and for False
		''' in the Boolean one.
		''' </summary>
		<DataMemberAttribute(Name:="VersionId", EmitDefaultValue:=False)>
		Protected m_VersionId As Integer

		<DataMemberAttribute(Name:="Claimant", EmitDefaultValue:=False)>
		Protected m_Claimant As Claimant

		''' <summary>
		''' Of the fields, only this one and m_ClaimantNum carry a DataField attribute.
		''' </summary>
		<DataField("claimcontrol_id")>
		<DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Protected m_ClaimControlId As IdValue

		<DataField("claimant_num")>
		<DataMemberAttribute(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Protected m_ClaimantNum As Integer

		<DataMemberAttribute(Name:="Financials", EmitDefaultValue:=False)>
		Protected m_Financials As Financials

		<DataMemberAttribute(Name:="LitigationCount", EmitDefaultValue:=False)>
		Protected m_LitigationCount As Integer

		<DataMemberAttribute(Name:="ScheduledPayCount", EmitDefaultValue:=False)>
		Protected m_ScheduledPayCount As Integer

		<DataMemberAttribute(Name:="FormsCount", EmitDefaultValue:=False)>
		Protected m_FormsCount As Integer

		<DataMemberAttribute(Name:="NotifyUnderWriterCount", EmitDefaultValue:=False)>
		Protected m_NotifyUnderWriterCount As Integer

		<DataMemberAttribute(Name:="NotesCount", EmitDefaultValue:=False)>
		Protected m_NotesCount As Integer

		<DataMemberAttribute(Name:="AttachmentsCount", EmitDefaultValue:=False)>
		Protected m_AttachmentsCount As Integer

		<DataMemberAttribute(Name:="StickyNotesCount", EmitDefaultValue:=False)>
		Protected m_StickyNotesCount As Integer

		''' <summary>
		''' This field is private, unlike most fields, and starts as String.Empty. The data-contract
		''' serializer does not run field initialisers when it deserializes, which is why
		''' OnDeserializedMethod re-applies the empty default.
		''' </summary>
		<DataMemberAttribute(Name:="StickyNoteTitle", EmitDefaultValue:=False)>
		Private m_StickyNoteTitle As String = String.Empty

		<DataMemberAttribute(Name:="StickyNoteText", EmitDefaultValue:=False)>
		Private m_StickyNoteText As String = String.Empty

		<DataMemberAttribute(Name:="StickyNoteUrgent", EmitDefaultValue:=False)>
		Protected m_StickyNoteUrgent As Boolean

		<DataMemberAttribute(Name:="TabSettings", EmitDefaultValue:=False)>
		Private m_TabSettings As LOBTabs

		<DataMemberAttribute(Name:="ClaimFormId", EmitDefaultValue:=False)>
		Protected m_ClaimFormId As Integer

		''' <summary>
		''' Cache for the Children map. It is not serialized, so on a deserialized copy it starts as
		''' Nothing and is rebuilt on the first read of Children.
		''' </summary>
		<NonSerialized>
		Private m_Children As Children(Of ClaimantData)

#End Region

#Region " Properties - Public "

		Public Property VersionId As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				SetFieldValue(m_VersionId, value, NameOf(VersionId), True)
			End Set
		End Property

		''' <summary>
		''' Creates an empty Claimant on first read, so this getter never returns Nothing. Even
		''' after the property is set to Nothing, the next read replaces it with a new instance.
		''' </summary>
		Public Property Claimant As Claimant
			Get
				If m_Claimant Is Nothing Then
					m_Claimant = New Claimant
				End If
				Return m_Claimant
			End Get
			Set(value As Claimant)
				SetFieldValue(m_Claimant, value, NameOf(Claimant), False)
			End Set
		End Property

		Public Property ClaimControlId As IdValue
			Get
				Return m_ClaimControlId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_ClaimControlId, value, NameOf(ClaimControlId), True)
			End Set
		End Property

		Public Property ClaimantNum As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimantNum, value, NameOf(ClaimantNum), True)
			End Set
		End Property

		''' <summary>
		''' There is no lazy creation here, so Financials stays Nothing until it is assigned or
		''' deserialized.
		''' </summary>
		Public Property Financials As Financials
			Get
				Return m_Financials
			End Get
			Set(value As Financials)
				SetFieldValue(m_Financials, value, NameOf(Financials), False)
			End Set
		End Property

		Public Property LitigationCount As Integer
			Get
				Return m_LitigationCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_LitigationCount, value, NameOf(LitigationCount), True)
			End Set
		End Property

		Public Property ScheduledPayCount As Integer
			Get
				Return m_ScheduledPayCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_ScheduledPayCount, value, NameOf(ScheduledPayCount), True)
			End Set
		End Property

		Public Property FormsCount As Integer
			Get
				Return m_FormsCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_FormsCount, value, NameOf(FormsCount), True)
			End Set
		End Property

		Public Property NotifyUnderWriterCount As Integer
			Get
				Return m_NotifyUnderWriterCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_NotifyUnderWriterCount, value, NameOf(NotifyUnderWriterCount), True)
			End Set
		End Property

		Public Property NotesCount As Integer
			Get
				Return m_NotesCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_NotesCount, value, NameOf(NotesCount), True)
			End Set
		End Property

		Public Property AttachmentsCount As Integer
			Get
				Return m_AttachmentsCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_AttachmentsCount, value, NameOf(AttachmentsCount), True)
			End Set
		End Property

		Public Property StickyNotesCount As Integer
			Get
				Return m_StickyNotesCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_StickyNotesCount, value, NameOf(StickyNotesCount), True)
			End Set
		End Property

		''' <summary>
		''' Writes the field directly, without SetFieldValue. Assigning Nothing is allowed and lasts
		''' until the next serialization or deserialization callback turns it into String.Empty.
		''' </summary>
		Public Property StickyNoteTitle As String
			Get
				Return m_StickyNoteTitle
			End Get
			Set(value As String)
				m_StickyNoteTitle = value
			End Set
		End Property

		Public Property StickyNoteText As String
			Get
				Return m_StickyNoteText
			End Get
			Set(value As String)
				m_StickyNoteText = value
			End Set
		End Property

		Public Property StickyNoteUrgent As Boolean
			Get
				Return m_StickyNoteUrgent
			End Get
			Set(value As Boolean)
				SetFieldValue(m_StickyNoteUrgent, value, NameOf(StickyNoteUrgent), True)
			End Set
		End Property

		''' <summary>
		''' Like Claimant, this getter creates an empty LOBTabs on first read.
		''' </summary>
		Public Property TabSettings As LOBTabs
			Get
				If m_TabSettings Is Nothing Then
					m_TabSettings = New LOBTabs
				End If
				Return m_TabSettings

			End Get
			Set(value As LOBTabs)
				SetFieldValue(m_TabSettings, value, NameOf(TabSettings), False)
			End Set
		End Property

		''' <summary>
		''' The field is declared next to its property. The getter creates an empty collection on
		''' first read, so reading Vehicles never yields Nothing.
		''' </summary>
		<DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
		Protected m_Vehicles As InsCollection(Of VehicleName)
		Public Property Vehicles As InsCollection(Of VehicleName)
			Get
				If m_Vehicles Is Nothing Then
					m_Vehicles = New InsCollection(Of VehicleName)()
				End If
				Return m_Vehicles
			End Get
			Set(value As InsCollection(Of VehicleName))
				SetFieldValue(m_Vehicles, value, NameOf(Vehicles), False)
			End Set
		End Property
		<DataMember(Name:="Properties", EmitDefaultValue:=False)>
		Protected m_Properties As InsCollection(Of PropertyName)
		Public Property Properties As InsCollection(Of PropertyName)
			Get
				If m_Properties Is Nothing Then
					m_Properties = New InsCollection(Of PropertyName)()
				End If
				Return m_Properties
			End Get
			Set(value As InsCollection(Of PropertyName))
				SetFieldValue(m_Properties, value, NameOf(Properties), False)
			End Set
		End Property

		<DataMember(Name:="Activities", EmitDefaultValue:=False)>
		Protected m_Activities As InsCollection(Of Activity.ClaimantActivity)
		''' <summary>
		''' Unlike Visits, this getter does not create an empty collection, so callers get Nothing
		''' until a collection is assigned or deserialized. The setter also skips SetFieldValue.
		''' </summary>
		Public Property Activities As InsCollection(Of Activity.ClaimantActivity)
			Get
				Return m_Activities
			End Get
			Set(value As InsCollection(Of Activity.ClaimantActivity))
				m_Activities = value
			End Set
		End Property

		<DataMember(Name:="Visits", EmitDefaultValue:=False)>
		Protected m_Visits As InsCollection(Of ClaimantVisit)
		''' <summary>
		''' Created empty on first read, but the setter assigns directly without SetFieldValue.
		''' </summary>
		Public Property Visits As InsCollection(Of ClaimantVisit)
			Get
				If m_Visits Is Nothing Then
					m_Visits = New InsCollection(Of ClaimantVisit)()
				End If
				Return m_Visits
			End Get
			Set(value As InsCollection(Of ClaimantVisit))
				m_Visits = value
			End Set
		End Property

		Public Property ClaimFormId As Integer
			Get
				Return m_ClaimFormId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimFormId, value, NameOf(ClaimFormId), True)
			End Set
		End Property

		''' <summary>
		''' Builds the child map once and caches it. The map is a Children(Of ClaimantData) seeded
		''' with MyBase.Children, plus a getter and setter pair for each of five members. Activities
		''' and Visits are not registered, so anything walking this map does not see them. The
		''' getters read through the properties, so reaching Claimant, TabSettings, Vehicles or
		''' Properties through the map creates empty instances. Financials can still come back as
		''' Nothing.
		''' </summary>
		Public Overrides ReadOnly Property Children As Diamond.Common.Objects.Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of ClaimantData)(MyBase.Children)
					m_Children.Add("Claimant", Function(x) x.Claimant, Sub(x, y) x.Claimant = y)
					m_Children.Add("Financials", Function(x) x.Financials, Sub(x, y) x.Financials = y)
					m_Children.Add("TabSettings", Function(x) x.TabSettings, Sub(x, y) x.TabSettings = y)
					m_Children.Add("Vehicles", Function(x) x.Vehicles, Sub(x, y) x.Vehicles = y)
					m_Children.Add("Properties", Function(x) x.Properties, Sub(x, y) x.Properties = y)

				End If
				Return m_Children
			End Get
		End Property

#End Region

#Region " Methods - Friend "

		''' <summary>
		''' Runs before serialization and turns blank or whitespace-only sticky-note strings into
		''' Nothing, so EmitDefaultValue False omits them. For example, a title of three spaces is
		''' written as no element at all.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			If String.IsNullOrWhiteSpace(m_StickyNoteTitle) Then
				m_StickyNoteTitle = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_StickyNoteText) Then
				m_StickyNoteText = Nothing
			End If

		End Sub

		''' <summary>
		''' Runs after serialization and puts String.Empty back into any field nulled above, so the
		''' in-memory object keeps non-null strings. The three-space title from the example comes
		''' back as String.Empty, not as its original spaces.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			If m_StickyNoteTitle Is Nothing Then
				m_StickyNoteTitle = String.Empty
			End If

			If m_StickyNoteText Is Nothing Then
				m_StickyNoteText = String.Empty
			End If

		End Sub

		''' <summary>
		''' After deserialization, an omitted sticky-note member is left as Nothing because field
		''' initialisers do not run. This restores String.Empty, so right after deserialization
		''' StickyNoteTitle and StickyNoteText read as empty rather than Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			If m_StickyNoteTitle Is Nothing Then
				m_StickyNoteTitle = String.Empty
			End If

			If m_StickyNoteText Is Nothing Then
				m_StickyNoteText = String.Empty
			End If

		End Sub

#End Region

	End Class
End Namespace
