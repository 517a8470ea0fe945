Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace Objects.Claims.DC
	''' <summary>
	''' Both attributes apply. The data contract serializer reads only fields marked DataMember and
	''' takes the Namespace and Name above as the contract's identity, so changing either stops this
	''' type matching the one the other side expects.
	''' </summary>
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="DCLookupResult")>
	Public Class DCLookupResult
		Inherits InsObject

		''' <summary>
		''' Adds nothing to the base constructor. A new instance holds Nothing in every text field,
		''' False and zero in the value fields, and DateTime's default in DateOfBirth until
		''' properties are set.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' With EmitDefaultValue:=False, these defaults are not written: False here, zero in the
		''' Integer fields and the DateTime default in DateOfBirth. The receiver reads them back as
		''' those same defaults, so it cannot tell a sent default from an omitted one.
		''' </summary>
		<DataMember(Name:="ShellPolicy", EmitDefaultValue:=False)>
		Protected m_ShellPolicy As Boolean

		<DataMember(Name:="PolicySystemId", EmitDefaultValue:=False)>
		Protected m_PolicySystemId As Integer

		''' <summary>
		''' The DataMember Name, not the field name, is what goes on the wire. Renaming a field is
		''' harmless only while Name stays the same.
		''' </summary>
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Protected m_PolicyNumber As String

		<DataMember(Name:="CompanionPolicyNumber", EmitDefaultValue:=False)>
		Protected m_CompanionPolicyNumber As String

		<DataMember(Name:="MiddleName", EmitDefaultValue:=False)>
		Protected m_MiddleName As String

		''' <summary>
		''' DateTime is a value type, so an unknown birth date cannot be Nothing; callers must
		''' compare against the default value to detect one.
		''' </summary>
		<DataMember(Name:="DateOfBirth", EmitDefaultValue:=False)>
		Protected m_DateOfBirth As DateTime

		<DataMember(Name:="CustomerNumber", EmitDefaultValue:=False)>
		Protected m_CustomerNumber As Integer

		<DataMember(Name:="ManuallyCreatedClientIdentifier", EmitDefaultValue:=False)>
		Protected m_ManuallyCreatedClientIdentifier As String

		<DataMember(Name:="DoingBusinessAs", EmitDefaultValue:=False)>
		Protected m_DoingBusinessAs As String

		<DataMember(Name:="QuoteNumber", EmitDefaultValue:=False)>
		Protected m_QuoteNumber As String

		''' <summary>
		''' HouseNum, StreetName, ApartmentNum and POBox are outside the set the callbacks touch, so
		''' code reading them after deserialization must test for Nothing before calling string
		''' methods such as Trim.
		''' </summary>
		<DataMember(Name:="HouseNum", EmitDefaultValue:=False)>
		Protected m_HouseNum As String

		<DataMember(Name:="StreetName", EmitDefaultValue:=False)>
		Protected m_StreetName As String

		<DataMember(Name:="ApartmentNum", EmitDefaultValue:=False)>
		Protected m_ApartmentNum As String

		<DataMember(Name:="POBox", EmitDefaultValue:=False)>
		Protected m_POBox As String



		''' <summary>
		''' Each property reads its m_ field directly but writes it only through SetFieldValue from
		''' the base class, passing the property name and True; code that assigns an m_ field
		''' directly, as the serialization callbacks do, skips that call.
		''' </summary>
		Public Property ShellPolicy As Boolean
			Get
				Return m_ShellPolicy
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_ShellPolicy, value, "ShellPolicy", True)
			End Set
		End Property

		Public Property PolicySystemId As Integer
			Get
				Return m_PolicySystemId
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_PolicySystemId, value, "PolicySystemId", True)
			End Set
		End Property

		Public Property PolicyNumber As String
			Get
				Return m_PolicyNumber
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber", True)
			End Set
		End Property

		Public Property CompanionPolicyNumber As String
			Get
				Return m_CompanionPolicyNumber
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_CompanionPolicyNumber, value, "CompanionPolicyNumber", True)
			End Set
		End Property

		Public Property MiddleName As String
			Get
				Return m_MiddleName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_MiddleName, value, "MiddleName", True)
			End Set
		End Property

		Public Property DateOfBirth As DateTime
			Get
				Return m_DateOfBirth
			End Get
			Set(value As DateTime)
				SetFieldValue(Of DateTime)(m_DateOfBirth, value, "DateOfBirth", True)
			End Set
		End Property

		Public Property CustomerNumber As Integer
			Get
				Return m_CustomerNumber
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_CustomerNumber, value, "CustomerNumber", True)
			End Set
		End Property

		Public Property ManuallyCreatedClientIdentifier As String
			Get
				Return m_ManuallyCreatedClientIdentifier
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ManuallyCreatedClientIdentifier, value, "ManuallyCreatedClientIdentifier", True)
			End Set
		End Property

		Public Property DoingBusinessAs As String
			Get
				Return m_DoingBusinessAs
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_DoingBusinessAs, value, "DoingBusinessAs", True)
			End Set
		End Property

		Public Property QuoteNumber As String
			Get
				Return m_QuoteNumber
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_QuoteNumber, value, "QuoteNumber", True)
			End Set
		End Property

		Public Property HouseNum As String
			Get
				Return m_HouseNum
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_HouseNum, value, "HouseNum", True)
			End Set
		End Property

		Public Property StreetName As String
			Get
				Return m_StreetName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_StreetName, value, "StreetName", True)
			End Set
		End Property

		Public Property ApartmentNum As String
			Get
				Return m_ApartmentNum
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ApartmentNum, value, "ApartmentNum", True)
			End Set
		End Property

		Public Property POBox As String
			Get
				Return m_POBox
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_POBox, value, "POBox", True)
			End Set
		End Property

		''' <summary>
		''' Before writing, whitespace-only values in these nine fields are set to Nothing so that
		''' EmitDefaultValue:=False leaves their elements out. Other text fields, such as MiddleName
		''' or StreetName, are sent as they stand, blanks included.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' These writes change the live object itself, so from here until OnSerializedMethod
			' runs the nine fields can hold Nothing. Trace: City "  " becomes Nothing, its element
			' is left out, and the receiver's OnDeserializedMethod turns it into "".
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
			If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
			If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
			If String.IsNullOrWhiteSpace(m_PhoneNumber) Then m_PhoneNumber = Nothing
			If String.IsNullOrWhiteSpace(m_EmailAddress) Then m_EmailAddress = Nothing
			If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
			If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
			If String.IsNullOrWhiteSpace(m_ZIP) Then m_ZIP = Nothing
			' EntityName is the last of the nine. A new text field meant to be handled the same
			' way must be added here and to both methods below, or it will be sent blank and can
			' read back as Nothing.
			If String.IsNullOrWhiteSpace(m_EntityName) Then m_EntityName = Nothing
		End Sub

		''' <summary>
		''' Runs after writing, so the live object holds empty text rather than Nothing. A
		''' PolicyNumber of "   " ends up as "" here and is not restored to its spaces. A field that
		''' was Nothing beforehand also becomes "".
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Assigns the fields directly, so no SetFieldValue call runs for this change from
			' Nothing to "", even though what a property such as PolicyNumber returns has changed.
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
			If m_LastName Is Nothing Then m_LastName = String.Empty
			If m_FirstName Is Nothing Then m_FirstName = String.Empty
			If m_PhoneNumber Is Nothing Then m_PhoneNumber = String.Empty
			If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
			If m_City Is Nothing Then m_City = String.Empty
			If m_State Is Nothing Then m_State = String.Empty
			If m_ZIP Is Nothing Then m_ZIP = String.Empty
			If m_EntityName Is Nothing Then m_EntityName = String.Empty
		End Sub

		''' <summary>
		''' Omitted elements leave these fields Nothing after reading, because the data contract
		''' serializer does not run the constructor. This gives callers empty text for the same nine
		''' fields. The other text fields can still come back as Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Only Nothing is replaced. A ZIP of " 12345 " is not whitespace-only, so it was
			' written as it stood and arrives with its spaces.
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
			If m_LastName Is Nothing Then m_LastName = String.Empty
			If m_FirstName Is Nothing Then m_FirstName = String.Empty
			If m_PhoneNumber Is Nothing Then m_PhoneNumber = String.Empty
			If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
			If m_City Is Nothing Then m_City = String.Empty
			If m_State Is Nothing Then m_State = String.Empty
			If m_ZIP Is Nothing Then m_ZIP = String.Empty
			If m_EntityName Is Nothing Then m_EntityName = String.Empty
		End Sub


		''' <summary>
		''' Declared after the callbacks, but source position has no effect: with no Order set, the
		''' serializer writes this class's members after the base class's, sorted by Name, and on
		''' reading it expects them in that same sequence.
		''' </summary>
		<DataMember(Name:="AdditionalPolicyholderName", EmitDefaultValue:=False)>
		Protected m_AdditionalPolicyholderName As String

		''' <summary>
		''' LastName begins the eight fields in this block that, together with PolicyNumber, make up
		''' the nine the three callbacks handle; AdditionalPolicyholderName above is not one of
		''' them.
		''' </summary>
		<DataMember(Name:="LastName", EmitDefaultValue:=False)>
		Protected m_LastName As String

		<DataMember(Name:="FirstName", EmitDefaultValue:=False)>
		Protected m_FirstName As String

		<DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)>
		Protected m_PhoneNumber As String

		<DataMember(Name:="EmailAddress", EmitDefaultValue:=False)>
		Protected m_EmailAddress As String

		<DataMember(Name:="City", EmitDefaultValue:=False)>
		Protected m_City As String

		<DataMember(Name:="State", EmitDefaultValue:=False)>
		Protected m_State As String

		<DataMember(Name:="ZIP", EmitDefaultValue:=False)>
		Protected m_ZIP As String

		<DataMember(Name:="EntityName", EmitDefaultValue:=False)>
		Protected m_EntityName As String

		''' <summary>
		''' Unlike LastName and the others below, this property can return Nothing after reading,
		''' since no callback replaces a missing value.
		''' </summary>
		Public Property AdditionalPolicyholderName As String
			Get
				Return m_AdditionalPolicyholderName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_AdditionalPolicyholderName, value, "AdditionalPolicyholderName", True)
			End Set
		End Property

		Public Property LastName As String
			Get
				Return m_LastName
			End Get
			Set(value As String)
				' Setting "" or spaces through this property is accepted; at serialization either
				' one is dropped from the wire, and the receiver gets "" in both cases.
				SetFieldValue(Of String)(m_LastName, value, "LastName", True)
			End Set
		End Property

		Public Property FirstName As String
			Get
				Return m_FirstName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_FirstName, value, "FirstName", True)
			End Set
		End Property

		Public Property PhoneNumber As String
			Get
				Return m_PhoneNumber
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_PhoneNumber, value, "PhoneNumber", True)
			End Set
		End Property

		Public Property EmailAddress As String
			Get
				Return m_EmailAddress
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_EmailAddress, value, "EmailAddress", True)
			End Set
		End Property

		Public Property City As String
			Get
				Return m_City
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_City, value, "City", True)
			End Set
		End Property

		''' <summary>
		''' The class applies no length or format check to State, ZIP or PhoneNumber; any rule on
		''' their content would have to come from SetFieldValue or from callers.
		''' </summary>
		Public Property State As String
			Get
				Return m_State
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_State, value, "State", True)
			End Set
		End Property

		Public Property ZIP As String
			Get
				Return m_ZIP
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ZIP, value, "ZIP", True)
			End Set
		End Property

		''' <summary>
		''' EntityName and the personal name fields are independent members. The class does not
		''' require any of them to be set and sends whichever ones hold non-blank text.
		''' </summary>
		Public Property EntityName As String
			Get
				Return m_EntityName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_EntityName, value, "EntityName", True)
			End Set
		End Property

	End Class
End Namespace
