Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Imports Diamond.Common.Enums.ContactManagement

Namespace Objects.ContactManagement
	''' <summary>
	''' This class contains the information that identifies a person on the server
	''' </summary>
	<Serializable()> _
		<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class NameCore
		Inherits InsTableObject

		''' <summary>
		''' The contacts table in the new system stores the Tax Number in a string field
		''' and it has changed because it is masked on the screen.  However, old VBMS didn't
		''' require a tax number unless it is required in some application of underwriting -
		''' Client Information - Underwriting Questions - but requires a tax number on the webscreen
		''' </summary>
		Public Const DefaultTaxNumber As String = "000000000"

		' Define members
		<DataField("birth_date")> <DataMember(Name:="BirthDate", EmitDefaultValue:=False)> Protected m_BirthDate As Date
		<DataField("commercial_name1")> <DataMember(Name:="CommercialName1", EmitDefaultValue:=False)> Protected m_CommercialName1 As String
		<DataField("commercial_name2")> <DataMember(Name:="CommercialName2", EmitDefaultValue:=False)> Protected m_CommercialName2 As String
		''' <summary>
		''' The m_FirstName containts the FirstName property value
		''' </summary>
		<DataField("first_name")> <DataMember(Name:="FirstName", EmitDefaultValue:=False)> Protected m_FirstName As String
		''' <summary>
		''' The last_name containts the LastName property value
		''' </summary>
		<DataField("last_name")> <DataMember(Name:="LastName", EmitDefaultValue:=False)> Protected m_LastName As String
		''' <summary>
		''' -1 marks an unset marital status or sex, and IsEmpty treats any value of 0 or below as
		''' unset. EmitDefaultValue:=True writes these ids whatever their value.
		''' </summary>
		<DataField("maritalstatus_id")> <DataMember(Name:="MaritalStatusId", EmitDefaultValue:=True)> Protected m_MaritalStatusId As Integer
		<DataField("middle_name")> <DataMember(Name:="MiddleName", EmitDefaultValue:=False)> Protected m_MiddleName As String
		<DataField("name_id")> <DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As IdValue
		<DataField("nameaddresssource_id")> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Enums.ContactManagement.NameAddressSource
		<DataField("title")> <DataMember(Name:="PositionTitle", EmitDefaultValue:=False)> Protected m_PositionTitle As String
		<DataField("personalnameprefix_dscr")> <DataMember(Name:="PrefixName", EmitDefaultValue:=False)> Protected m_PrefixName As String
		<DataField("salutation")> <DataMember(Name:="Salutation", EmitDefaultValue:=False)> Protected m_Salutation As String
		''' <summary>
		''' The sex of the person
		''' </summary>
		<DataField("sex_id")> <DataMember(Name:="SexId", EmitDefaultValue:=True)> Protected m_SexId As Integer
		''' <summary>
		''' <para>The m_SuffixName containts the SuffixName property value</para>
		''' The suffixname is any title which may come after a person's name.
		''' </summary>
		<DataField("personalnamesuffix_dscr")> <DataMember(Name:="SuffixName", EmitDefaultValue:=False)> Protected m_SuffixName As String
		''' <summary>
		''' The name type
		''' </summary>
		<DataField("nametype_id")> <DataMember(Name:="TypeId", EmitDefaultValue:=False)> Protected m_TypeId As Integer
		''' <summary>
		''' The tax number uniqely identifies persons with credit on the server.
		''' </summary>
		''' <remarks>
		''' The contacts table in the new system stores the Tax Number in a string field
		''' and it has changed because it is masked on the screen.  However, old VBMS didn't
		''' require a tax number unless it is required in some application of underwriting -
		''' Client Information - Underwriting Questions - but requires a tax number on the webscreen
		''' </remarks>
		<DataField("taxnumber")> <DataMember(Name:="TaxNumber", EmitDefaultValue:=True)> Protected m_TaxNumber As String
		''' <summary>
		''' The m_TaxTypeId containts the TaxType property value
		''' </summary>
		<DataField("taxtype_id")> <DataMember(Name:="TaxTypeId", EmitDefaultValue:=False)> Protected m_TaxTypeId As TaxType

		''' <summary>
		''' Initializes a new instance of the objects.
		''' </summary>
		Public Sub New()
			' Fields are assigned directly rather than through the properties, so construction
			' calls neither the Build hooks nor SetFieldValue.
			m_CommercialName1 = String.Empty
			m_CommercialName2 = String.Empty
			m_FirstName = String.Empty
			m_LastName = String.Empty
			m_MaritalStatusId = -1
			m_MiddleName = String.Empty
			m_PositionTitle = String.Empty
			m_PrefixName = String.Empty
			m_Salutation = String.Empty
			m_SexId = -1
			m_SuffixName = String.Empty
			' A new name starts with the placeholder tax number, which IsTaxNumberEmpty counts as
			' no tax number.
			m_TaxNumber = DefaultTaxNumber
		End Sub

		''' <summary>
		''' Clear out the values in the object.
		''' </summary>
		Public Overridable Sub Clear()
			' Assignments run through the property setters, so each string assignment also
			' rebuilds the display name, and for some the sort name. TypeId, NameId and
			' NameAddressSourceId keep their values.
			BirthDate = Nothing
			FirstName = String.Empty
			LastName = String.Empty
			MaritalStatusId = -1
			MiddleName = String.Empty
			PositionTitle = String.Empty
			PrefixName = String.Empty
			Salutation = String.Empty
			SexId = -1
			SuffixName = String.Empty
			TaxNumber = DefaultTaxNumber
			CommercialName1 = String.Empty
			CommercialName2 = String.Empty
			' TaxTypeId follows the kept TypeId: 2 gets FEIN, and anything else gets SSN.
			If TypeId = 2 Then
				' This is a company so set the tax type to FEIN
				TaxTypeId = TaxType.FEIN
			Else
				TaxTypeId = TaxType.SSN


			End If
		End Sub
		''' <summary>
		''' Compares two objects for equivalence.
		''' </summary>
		''' <param name="o">The second object to compare</param>
		''' <returns>True if the contents of the two objects are identical; otherwise, False.</returns>
		'''<remarks>
		''' This overload is provided so that the default equality comparison for
		''' InsObject instances can be overridden in descendant objects.  The default
		''' comparison is as follows:
		'''   - If both this instance and the specified instance are new and have no
		'''     data, then the comparison returns True.
		'''   - This instance compares equal to the specified instance (i.e. calls
		'''     IsEqualTo method and returns its return value)
		''' </remarks>
		Public Overrides Function IsEqualTo(ByVal o As InsObject) As Boolean
			' A new, empty name equals Nothing or any other new, empty object, whatever its type
			' or id. Every other case is left to the base comparison.
			If IsNew AndAlso IsEmpty Then
				' We are a blank address - lets say we are equal to an empty address
				If o Is Nothing OrElse (o.IsNew AndAlso o.IsEmpty) Then
					Return True
				End If
			End If
			Return MyBase.IsEqualTo(o)
		End Function

		''' <summary>
		''' Specifies the date a person was born used for age-related identification.
		''' </summary>
		Public Property BirthDate() As Date
			Get
				Return m_BirthDate
			End Get
			Set(ByVal Value As Date)
				SetFieldValue(m_BirthDate, Value, "BirthDate", True)
			End Set
		End Property

		''' <summary>
		''' The m_CommercialName1 containts the CommercialName1 property value
		''' </summary>
		Public Property CommercialName1() As String
			Get
				' Getters trim again, so a value placed in the field by deserialization or a
				' subclass is still returned trimmed.
				Return SafeTrim(m_CommercialName1)
			End Get
			Set(ByVal Value As String)
				' Setters store the trimmed value directly and then refresh the derived names.
				' FirstName, MiddleName, LastName and CommercialName1 also refresh the sort name.
				' CommercialName2, PrefixName and SuffixName refresh only the display name.
				m_CommercialName1 = SafeTrim(Value)
				BuildSortName()
				BuildDisplayName()
			End Set
		End Property

		''' <summary>
		''' The m_CommercialName2 containts the CommercialName2 property value
		'''   </summary>
		Public Property CommercialName2() As String
			Get
				Return SafeTrim(m_CommercialName2)
			End Get
			Set(ByVal Value As String)
				m_CommercialName2 = SafeTrim(Value)
				BuildDisplayName()
			End Set
		End Property

		''' <summary>
		''' First name if a person, commercial name 1 if an organization.
		''' </summary>
		Public Property FirstName() As String
			Get
				Return SafeTrim(m_FirstName)
			End Get
			Set(ByVal Value As String)
				m_FirstName = SafeTrim(Value)
				BuildSortName()
				BuildDisplayName()
			End Set
		End Property

		''' <summary>
		''' This property indicates if the object has data.
		''' </summary>
		Public Overrides ReadOnly Property IsEmpty() As Boolean
			Get
				' A person is empty only when every name part, the salutation, tax number, sex,
				' marital status and birth date are unset. A company counts only its two
				' commercial names.
				If TypeId <> 2 Then
					Return String.IsNullOrEmpty(PrefixName) AndAlso _
						String.IsNullOrEmpty(FirstName) AndAlso _
						String.IsNullOrEmpty(MiddleName) AndAlso _
						String.IsNullOrEmpty(LastName) AndAlso _
						String.IsNullOrEmpty(SuffixName) AndAlso _
						String.IsNullOrEmpty(Salutation) AndAlso _
						IsTaxNumberEmpty() AndAlso _
						SexId <= 0 AndAlso _
						MaritalStatusId <= 0 AndAlso _
						Not BirthDate.IsValid()
				Else
					Return String.IsNullOrEmpty(Me.CommercialName1) AndAlso String.IsNullOrEmpty(Me.CommercialName2)
				End If
			End Get
		End Property

		''' <summary>
		''' Last name if a person, commercial name2 of an organization
		''' </summary>
		Public Property LastName() As String
			Get
				Return SafeTrim(m_LastName)
			End Get
			Set(ByVal Value As String)
				m_LastName = SafeTrim(Value)
				BuildSortName()
				BuildDisplayName()
			End Set
		End Property

		''' <summary>
		''' The marital status of the person
		''' </summary>
		Public Property MaritalStatusId() As Integer
			Get
				Return m_MaritalStatusId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_MaritalStatusId, Value, "MaritalStatusId", True)
			End Set
		End Property
		''' <summary>
		''' Middle Initial
		''' DiamondVBClient uses MI but MS_DB uses MiddleName so change it to use MiddleName
		''' </summary>
		''' <value>A string value</value>
		''' <returns>A string value</returns>
		Public Property MiddleName() As String
			Get
				Return SafeTrim(m_MiddleName)
			End Get
			Set(ByVal Value As String)
				m_MiddleName = SafeTrim(Value)
				BuildSortName()
				BuildDisplayName()
			End Set
		End Property

		''' <summary>
		''' This is the ID for the Name Table
		''' </summary>
		Public Property NameId() As IdValue
			Get
				' The id is created on first read so callers get an object. A Nothing assigned
				' through the setter is replaced on the next read.
				If m_NameId Is Nothing Then
					m_NameId = New IdValue
				End If
				Return m_NameId
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(m_NameId, value, "NameId", True)
			End Set
		End Property

		''' <summary>
		''' Indicates the source of this name/address combination.
		''' </summary>
		Public Property NameAddressSourceId() As Enums.ContactManagement.NameAddressSource
			Get
				Return m_NameAddressSourceId
			End Get
			Set(ByVal value As Enums.ContactManagement.NameAddressSource)
				SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
			End Set
		End Property

		''' <summary>
		''' Optional title associated with a given client.
		''' </summary>
		Public Property PositionTitle() As String
			Get
				Return SafeTrim(m_PositionTitle)
			End Get
			Set(ByVal Value As String)
				m_PositionTitle = SafeTrim(Value)
			End Set
		End Property

		''' <summary>
		'''  Any title which may preface a person's name.
		''' </summary>
		Public Property PrefixName() As String
			Get
				Return SafeTrim(m_PrefixName)
			End Get
			Set(ByVal Value As String)
				m_PrefixName = SafeTrim(Value)
				BuildDisplayName()
			End Set
		End Property

		''' <summary>
		'''  How this name should be addressed.
		''' </summary>
		Public Property Salutation() As String
			Get
				Return SafeTrim(m_Salutation)
			End Get
			Set(ByVal Value As String)
				m_Salutation = SafeTrim(Value)
			End Set
		End Property

		''' <summary>
		''' The sex for a person (Male or Female).
		''' </summary>
		Public Property SexId() As Integer
			Get
				Return m_SexId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_SexId, Value, "SexId", True)
			End Set
		End Property

		''' <summary>
		'''     Any title which comes _after_ the name
		''' </summary>
		Public Property SuffixName() As String
			Get
				Return SafeTrim(m_SuffixName)
			End Get
			Set(ByVal Value As String)
				m_SuffixName = SafeTrim(Value)
				BuildDisplayName()
			End Set
		End Property

		''' <summary>
		''' The type of name (Vendor, Company, Client, IGA).
		''' </summary>
		Public Property TypeId() As Integer
			Get
				Return m_TypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_TypeId, Value, "TypeId", True)
			End Set
		End Property

		''' <summary>
		''' The m_TaxNumber containts the TaxNumber property value
		''' </summary>
		Public Property TaxNumber() As String
			Get
				' Nothing or empty is replaced by the placeholder and written back to the field
				' without SetFieldValue. As a result, this getter never returns Nothing or empty.
				If String.IsNullOrEmpty(m_TaxNumber) Then
					m_TaxNumber = DefaultTaxNumber
				End If
				Return m_TaxNumber
			End Get
			Set(ByVal Value As String)
				' Nothing or empty is stored as given, and the getter substitutes the placeholder.
				SetFieldValue(m_TaxNumber, Value, "TaxNumber", True)
			End Set
		End Property

		''' <summary>
		''' Indicates the type of numeric value we are storing in the TaxNumber field
		''' </summary>
		Public Property TaxTypeId() As TaxType
			Get
				' Any value other than SSN or FEIN, including 0, is read as SSN and written back
				' to the field.
				If m_TaxTypeId <> TaxType.SSN AndAlso m_TaxTypeId <> TaxType.FEIN Then
					m_TaxTypeId = TaxType.SSN
				End If
				Return m_TaxTypeId
			End Get
			Set(ByVal Value As TaxType)
				SetFieldValue(m_TaxTypeId, Value, "TaxTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Set up the DisplayName
		''' </summary>
		Protected Overridable Sub BuildDisplayName()
		End Sub

		''' <summary>
		''' Sorting name to be displayed.  For Persons: LastName, FirstName M.  For companies:
		''' commercialName1 commercialName2
		''' </summary>
		Protected Overridable Sub BuildSortName()
		End Sub

		''' <summary>
		''' Checks if the Tax Number is "000000000"
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Protected Overridable Function IsTaxNumberEmpty() As Boolean
			' Nothing, empty and the placeholder all count as empty. Any other number reaches the
			' end of the function and returns the Boolean default, False.
			If String.IsNullOrEmpty(TaxNumber) Then
				Return True
			End If
			If Not String.IsNullOrEmpty(TaxNumber) AndAlso TaxNumber = DefaultTaxNumber Then
				Return True
			End If
		End Function

		''' <summary>
		''' Trims a string value
		''' </summary>
		''' <param name="value">A string value</param>
		''' <returns>The trimmed value or an empty string</returns>
		Protected Function SafeTrim(ByVal value As String) As String
			' Nothing and empty come back unchanged, so this can return Nothing. Only non-empty
			' text is trimmed.
			If Not String.IsNullOrEmpty(value) Then
				Return value.Trim
			End If
			Return value
		End Function

		''' <summary>
		''' Using the OnSerializing.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			' Blank strings become Nothing so EmitDefaultValue:=False omits them. TaxNumber is not
			' cleared here and is always written.
			If String.IsNullOrWhiteSpace(Me.m_CommercialName1) Then
				Me.m_CommercialName1 = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_CommercialName2) Then
				Me.m_CommercialName2 = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_FirstName) Then
				Me.m_FirstName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_LastName) Then
				Me.m_LastName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_MiddleName) Then
				Me.m_MiddleName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_PositionTitle) Then
				Me.m_PositionTitle = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_PrefixName) Then
				Me.m_PrefixName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_Salutation) Then
				Me.m_Salutation = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_SuffixName) Then
				Me.m_SuffixName = Nothing
			End If
		End Sub

		''' <summary>
		''' Using the OnSerialized.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			' Restores the members nulled by OnSerializingMethod, so the live object keeps empty
			' strings after it is written.
			If Me.m_CommercialName1 Is Nothing Then
				Me.m_CommercialName1 = String.Empty
			End If
			If Me.m_CommercialName2 Is Nothing Then
				Me.m_CommercialName2 = String.Empty
			End If
			If m_FirstName Is Nothing Then
				Me.m_FirstName = String.Empty
			End If
			If m_LastName Is Nothing Then
				Me.m_LastName = String.Empty
			End If
			If Me.m_MiddleName Is Nothing Then
				Me.m_MiddleName = String.Empty
			End If
			If Me.m_PositionTitle Is Nothing Then
				Me.m_PositionTitle = String.Empty
			End If
			If Me.m_PrefixName Is Nothing Then
				Me.m_PrefixName = String.Empty
			End If
			If Me.m_Salutation Is Nothing Then
				Me.m_Salutation = String.Empty
			End If
			If m_SuffixName Is Nothing Then
				Me.m_SuffixName = String.Empty
			End If
		End Sub

		''' <summary>
		''' Using the OnDeserialized.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Data-contract deserialization skips the constructor, so missing members would stay
			' Nothing. This step gives them the same empty default as New. BirthDate, the ids and
			' the tax fields are not touched.
			If Me.m_CommercialName1 Is Nothing Then
				Me.m_CommercialName1 = String.Empty
			End If
			If Me.m_CommercialName2 Is Nothing Then
				Me.m_CommercialName2 = String.Empty
			End If
			If Me.m_FirstName Is Nothing Then
				Me.m_FirstName = String.Empty
			End If
			If Me.m_LastName Is Nothing Then
				Me.m_LastName = String.Empty
			End If
			If Me.m_MiddleName Is Nothing Then
				Me.m_MiddleName = String.Empty
			End If
			If m_PositionTitle Is Nothing Then
				Me.m_PositionTitle = String.Empty
			End If
			If m_PrefixName Is Nothing Then
				Me.m_PrefixName = String.Empty
			End If
			If Me.m_Salutation Is Nothing Then
				Me.m_Salutation = String.Empty
			End If
			If Me.m_SuffixName Is Nothing Then
				Me.m_SuffixName = String.Empty
			End If
		End Sub

	End Class
End Namespace
