' Holds one payee entry of a check item: its name and address parts, display strings, source,
' additional-interest link and loan number. Each property reads its backing field directly and
' writes it through the inherited SetFieldValue. The class-level DataTable attribute lists
' checkitem_id and checkpayee_num, the same column names the first two fields carry, and the other
' mapped fields each name their own column through DataField. Three serialization hooks keep
' eleven string fields as String.Empty rather than Nothing in memory, while still letting blank
' values drop out of the serialized contract.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Checks

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "CheckPayee", Nothing, "checkitem_id", "checkpayee_num")>
	Partial Public Class CheckPayee
		Inherits InsObject

#Region " Class Data "

		''' <summary>
		''' As with every member here, EmitDefaultValue:=False means a value of 0 is left out of the
		''' serialized output. When a payload lacks the member, the field reads back as 0.
		''' </summary>
		<DataField("checkitem_id"), DataMember(Name:="CheckItemId", EmitDefaultValue:=False)>
		Protected m_CheckItemId As Integer

		<DataField("checkpayee_num"), DataMember(Name:="CheckPayeeNum", EmitDefaultValue:=False)>
		Protected m_CheckPayeeNum As Integer

		<DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)>
		Protected m_NameId As Integer

		<DataField("address_id"), DataMember(Name:="AddressId", EmitDefaultValue:=False)>
		Protected m_AddressId As Integer

		''' <summary>
		''' String fields start as String.Empty, so DisplayName reads as an empty string rather than
		''' Nothing on a new object. The serialization hooks below keep that state across writing
		''' and reading.
		''' </summary>
		<DataField("display_name", True), DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
		Protected m_DisplayName As String = String.Empty

		<DataField("dscr", True), DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String = String.Empty

		<DataField("display_address", True), DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
		Protected m_DisplayAddress As String = String.Empty

		<DataField("state", True), DataMember(Name:="State", EmitDefaultValue:=False)>
		Protected m_State As String = String.Empty

		<DataField("house_num", True), DataMember(Name:="HouseNum", EmitDefaultValue:=False)>
		Protected m_HouseNum As String = String.Empty

		<DataField("apt_num", True), DataMember(Name:="AptNum", EmitDefaultValue:=False)>
		Protected m_AptNum As String = String.Empty

		<DataField("street_name", True), DataMember(Name:="StreetName", EmitDefaultValue:=False)>
		Protected m_StreetName As String = String.Empty

		<DataField("city", True), DataMember(Name:="City", EmitDefaultValue:=False)>
		Protected m_City As String = String.Empty

		<DataField("zip", True), DataMember(Name:="Zip", EmitDefaultValue:=False)>
		Protected m_Zip As String = String.Empty

		<DataField("first_name", True), DataMember(Name:="FirstName", EmitDefaultValue:=False)>
		Protected m_FirstName As String = String.Empty

		<DataField("last_name", True), DataMember(Name:="LastName", EmitDefaultValue:=False)>
		Protected m_LastName As String = String.Empty

		''' <summary>
		''' Because the field is typed as Enums.NameAddressSource and EmitDefaultValue is False, a
		''' value whose underlying number is 0 is not emitted.
		''' </summary>
		<DataField("nameaddresssource_id", True), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
		Protected m_NameAddressSourceId As Enums.NameAddressSource

		''' <summary>
		''' Unlike its neighbours, this field carries only a DataMember attribute and no DataField
		''' column name. It still shares the Enums.NameAddressSource type with
		''' m_NameAddressSourceId.
		''' </summary>
		<DataMember(Name:="CheckPayeeTypeId", EmitDefaultValue:=False)>
		Protected m_CheckPayeeTypeId As Enums.NameAddressSource

		<DataField("additionalinterestlist_id", True), DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)>
		Protected m_AdditionalInterestListId As Integer

		<DataField("loan_number", True), DataMember(Name:="LoanNumber", EmitDefaultValue:=False)>
		Protected m_LoanNumber As String = String.Empty

#End Region ' Class Data

#Region " Class Properties "

		Public Property CheckItemId() As Integer
			Get
				Return m_CheckItemId
			End Get
			Set(ByVal value As Integer)
				' Every setter in this class calls SetFieldValue with the property name taken from
				' NameOf and True as the last argument. Renaming a property therefore also changes
				' the name passed along.
				SetFieldValue(m_CheckItemId, value, NameOf(CheckItemId), True)
			End Set
		End Property

		Public Property CheckPayeeNum() As Integer
			Get
				Return m_CheckPayeeNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CheckPayeeNum, value, NameOf(CheckPayeeNum), True)
			End Set
		End Property

		Public Property NameId() As Integer
			Get
				Return m_NameId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_NameId, value, NameOf(NameId), True)
			End Set
		End Property

		Public Property AddressId() As Integer
			Get
				Return m_AddressId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_AddressId, value, NameOf(AddressId), True)
			End Set
		End Property

		Public Property DisplayName() As String
			Get
				Return m_DisplayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DisplayName, value, NameOf(DisplayName), True)
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Description, value, NameOf(Description), True)
			End Set
		End Property

		Public Property DisplayAddress() As String
			Get
				Return m_DisplayAddress
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DisplayAddress, value, NameOf(DisplayAddress), True)
			End Set
		End Property

		Public Property State() As String
			Get
				Return m_State
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_State, value, NameOf(State), True)
			End Set
		End Property

		Public Property HouseNum() As String
			Get
				Return m_HouseNum
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_HouseNum, value, NameOf(HouseNum), True)
			End Set
		End Property

		Public Property AptNum() As String
			Get
				Return m_AptNum
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AptNum, value, NameOf(AptNum), True)
			End Set
		End Property

		Public Property StreetName() As String
			Get
				Return m_StreetName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_StreetName, value, NameOf(StreetName), True)
			End Set
		End Property

		Public Property City() As String
			Get
				Return m_City
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_City, value, NameOf(City), True)
			End Set
		End Property

		Public Property Zip() As String
			Get
				Return m_Zip
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Zip, value, NameOf(Zip), True)
			End Set
		End Property

		Public Property FirstName() As String
			Get
				Return m_FirstName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_FirstName, value, NameOf(FirstName), True)
			End Set
		End Property

		Public Property LastName() As String
			Get
				Return m_LastName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_LastName, value, NameOf(LastName), True)
			End Set
		End Property

		Public Property NameAddressSourceId() As Enums.NameAddressSource
			Get
				Return m_NameAddressSourceId
			End Get
			Set(ByVal value As Enums.NameAddressSource)
				SetFieldValue(m_NameAddressSourceId, value, NameOf(NameAddressSourceId), True)
			End Set
		End Property

		Public Property CheckPayeeTypeId() As Enums.NameAddressSource
			Get
				Return m_CheckPayeeTypeId
			End Get
			Set(ByVal value As Enums.NameAddressSource)
				SetFieldValue(m_CheckPayeeTypeId, value, NameOf(CheckPayeeTypeId), True)
			End Set
		End Property

		Public Property AdditionalInterestListId() As Integer
			Get
				Return m_AdditionalInterestListId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_AdditionalInterestListId, value, NameOf(AdditionalInterestListId), True)
			End Set
		End Property

		Public Property LoanNumber() As String
			Get
				Return m_LoanNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_LoanNumber, value, NameOf(LoanNumber), True)
			End Set
		End Property

#End Region  ' Class Properties

#Region " Custom Serialization Methods "

		''' <summary>
		''' Runs just before DataContract serialization and sets each listed string that is empty or
		''' whitespace-only to Nothing. Since EmitDefaultValue:=False skips Nothing, those members
		''' are omitted; for example, State = "  " is not written at all.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
			If String.IsNullOrWhiteSpace(m_DisplayAddress) Then m_DisplayAddress = Nothing
			If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
			If String.IsNullOrWhiteSpace(m_HouseNum) Then m_HouseNum = Nothing
			If String.IsNullOrWhiteSpace(m_AptNum) Then m_AptNum = Nothing
			If String.IsNullOrWhiteSpace(m_StreetName) Then m_StreetName = Nothing
			If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
			If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
			If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
			If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
		End Sub

		''' <summary>
		''' Runs once serialization finishes and turns the Nothing values set above back into
		''' String.Empty, so the in-memory object keeps empty strings. A whitespace-only value such
		''' as "  " therefore comes back as "" rather than its original text.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
			If m_State Is Nothing Then m_State = String.Empty
			If m_HouseNum Is Nothing Then m_HouseNum = String.Empty
			If m_AptNum Is Nothing Then m_AptNum = String.Empty
			If m_StreetName Is Nothing Then m_StreetName = String.Empty
			If m_City Is Nothing Then m_City = String.Empty
			If m_Zip Is Nothing Then m_Zip = String.Empty
			If m_FirstName Is Nothing Then m_FirstName = String.Empty
			If m_LastName Is Nothing Then m_LastName = String.Empty
		End Sub

		''' <summary>
		''' DataContractSerializer builds the object without running field initializers, so any of
		''' these strings absent from the input arrives as Nothing. This hook restores String.Empty
		''' for the same eleven fields the two serializing hooks handle.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
			If m_State Is Nothing Then m_State = String.Empty
			If m_HouseNum Is Nothing Then m_HouseNum = String.Empty
			If m_AptNum Is Nothing Then m_AptNum = String.Empty
			If m_StreetName Is Nothing Then m_StreetName = String.Empty
			If m_City Is Nothing Then m_City = String.Empty
			If m_Zip Is Nothing Then m_Zip = String.Empty
			If m_FirstName Is Nothing Then m_FirstName = String.Empty
			If m_LastName Is Nothing Then m_LastName = String.Empty
		End Sub

#End Region ' Custom Serialization Methods

		''' <summary>
		''' Builds a one-line summary. For DisplayName "Payee A", CheckItemId 12 and CheckPayeeNum
		''' 1, it gives "Payee A CheckItemId 12 CheckPayeeNum 1 NameAddressSourceId: " followed by
		''' the enum's member name, or its number if the value has no named member. An empty
		''' DisplayName makes the text start with a space.
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("{0} CheckItemId {1} CheckPayeeNum {2} NameAddressSourceId: {3}",
								 DisplayName, CheckItemId, CheckPayeeNum, NameAddressSourceId)
		End Function

	End Class

End Namespace
