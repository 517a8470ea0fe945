' Defines four data-contract classes that are mapped to tables through DataTable and DataField
' attributes: interface types, interface vendors, and a transmission record with its numbered
' error rows. Each property setter passes the backing field, the new value and the property name
' to the inherited SetFieldValue. Getters for child objects and collections create an empty
' instance on first read, so callers never receive Nothing. Every class has OnSerializing,
' OnSerialized and OnDeserialized hooks. Blank strings are set to Nothing just before writing so
' EmitDefaultValue:=False drops them. They are set back to String.Empty after writing, and after
' reading when the member was absent.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace Objects.ThirdParty
#Region " InterfaceType "
	''' <summary>
	''' InterfaceType object for database table InterfaceType
	''' </summary>
	<Serializable(), _
	 DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
	 DataTable("Connection_Company", "InterfaceType", "", "interfacetype_id"), _
	 KnownType(GetType(InterfaceCategory))> _
	Public Class InterfaceType
		Inherits InsObject

#Region " Declarations "

		''' <summary>
		''' Integer and Boolean members left at 0 or False are dropped from data-contract output
		''' because of EmitDefaultValue:=False, so a reader that finds them absent sees the same 0
		''' or False.
		''' </summary>
		<DataField("interfacetype_id")> _
		<DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)> _
		Protected m_InterfaceTypeId As Integer
		''' <summary>
		''' Initialized to String.Empty so callers get a non-Nothing string. That is also why the
		''' serialization hooks must turn blank values into Nothing before writing, since
		''' EmitDefaultValue:=False only drops Nothing.
		''' </summary>
		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String = String.Empty
		<DataField("interfacecode")> _
		<DataMember(Name:="InterfaceCode", EmitDefaultValue:=False)> _
		Protected m_InterfaceCode As String = String.Empty
		<DataField("interfacevendor_id")> _
		<DataMember(Name:="InterfaceVendorId", EmitDefaultValue:=False)> _
		Protected m_InterfaceVendorId As Integer
		<DataField("interfacecategory_id")> _
		<DataMember(Name:="InterfaceCategoryId", EmitDefaultValue:=False)> _
		Protected m_InterfaceCategoryId As Integer
		<DataField("help_dscr")> _
		<DataMember(Name:="HelpDescription", EmitDefaultValue:=False)> _
		Protected m_HelpDescription As String = String.Empty
		<DataField("class_name")> _
		<DataMember(Name:="ClassName", EmitDefaultValue:=False)> _
		Protected m_ClassName As String = String.Empty
		<DataField("assembly_name")> _
		<DataMember(Name:="AssemblyName", EmitDefaultValue:=False)> _
		Protected m_AssemblyName As String = String.Empty
		<DataField("allow_multi_csl")> _
		<DataMember(Name:="AllowMultiCSL", EmitDefaultValue:=False)> _
		Protected m_AllowMultiCSL As Boolean
		<DataField("allow_multi_state")> _
		<DataMember(Name:="AllowMultiState", EmitDefaultValue:=False)> _
		Protected m_AllowMultiState As Boolean
		<DataField("allow_multi_agency")> _
		<DataMember(Name:="AllowMultiAgency", EmitDefaultValue:=False)> _
		Protected m_AllowMultiAgency As Boolean
		<DataField("active")> _
		<DataMember(Name:="Active", EmitDefaultValue:=False)> _
		Protected m_Active As Boolean
		''' <summary>
		''' Starts at a fixed early date rather than DateTime's zero value, so
		''' EmitDefaultValue:=False does not drop it unless a caller sets it to DateTime's default.
		''' If the member is missing on read, it stays at DateTime's zero value, because
		''' data-contract deserialization skips field initializers and no hook restores dates.
		''' </summary>
		<DataField("pcadded_date")> _
		<DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
		Protected m_PCAddedDate As DateTime = #1/1/1800#
		<DataField("last_modified_date")> _
		<DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
		Protected m_LastModifiedDate As DateTime = #1/1/1800#
		' Always want a non-Nothing object for the child object property
		' To change life-time, declare as Protected and expose as a Property
		<DataMember(Name:="InterfaceCategory", _
					EmitDefaultValue:=False)> _
		Protected m_InterfaceCategory As InterfaceCategory
		<DataField("is_implementation")> _
		<DataMember(Name:="IsImplementation", _
					EmitDefaultValue:=False)> _
		Protected m_IsImplementation As Boolean

#End Region

		''' <summary>
		''' Create an instance of the InterfaceType class.
		''' </summary>
		''' <remarks>InterfaceType object for database table InterfaceType</remarks>
		Public Sub New()
		End Sub

#Region " Properties "

		Public Property InterfaceTypeId As Integer
			Get
				Return m_InterfaceTypeId
			End Get
			Set(ByVal Value As Integer)
				' Every setter in these classes goes through SetFieldValue with the field, the
				' value and the property name instead of assigning the field directly; here the
				' last argument is True.
				SetFieldValue(m_InterfaceTypeId, Value, "InterfaceTypeId", True)
			End Set
		End Property

		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Description, Value, "Description", True)
			End Set
		End Property

		Public Property InterfaceCode As String
			Get
				Return m_InterfaceCode
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_InterfaceCode, Value, "InterfaceCode", True)
			End Set
		End Property

		Public Property InterfaceVendorId As Integer
			Get
				Return m_InterfaceVendorId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_InterfaceVendorId, Value, "InterfaceVendorId", True)
			End Set
		End Property

		Public Property InterfaceCategoryId As Integer
			Get
				Return m_InterfaceCategoryId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_InterfaceCategoryId, Value, "InterfaceCategoryId", True)
			End Set
		End Property

		Public Property HelpDescription As String
			Get
				Return m_HelpDescription
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_HelpDescription, Value, "HelpDescription", True)
			End Set
		End Property

		Public Property ClassName As String
			Get
				Return m_ClassName
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ClassName, Value, "ClassName", True)
			End Set
		End Property

		Public Property AssemblyName As String
			Get
				Return m_AssemblyName
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_AssemblyName, Value, "AssemblyName", True)
			End Set
		End Property

		Public Property AllowMultiCSL As Boolean
			Get
				Return m_AllowMultiCSL
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_AllowMultiCSL, Value, "AllowMultiCSL", True)
			End Set
		End Property

		Public Property AllowMultiState As Boolean
			Get
				Return m_AllowMultiState
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_AllowMultiState, Value, "AllowMultiState", True)
			End Set
		End Property

		Public Property AllowMultiAgency As Boolean
			Get
				Return m_AllowMultiAgency
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_AllowMultiAgency, Value, "AllowMultiAgency", True)
			End Set
		End Property

		Public Property Active As Boolean
			Get
				Return m_Active
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_Active, Value, "Active", True)
			End Set
		End Property

		Public Property PCAddedDate As DateTime
			Get
				Return m_PCAddedDate
			End Get
			Set(ByVal Value As DateTime)
				' This setter and LastModifiedDate are the only ones in this class that pass False
				' as the last argument to SetFieldValue.
				SetFieldValue(m_PCAddedDate, Value, "PCAddedDate", False)
			End Set
		End Property

		Public Property LastModifiedDate As DateTime
			Get
				Return m_LastModifiedDate
			End Get
			Set(ByVal Value As DateTime)
				SetFieldValue(m_LastModifiedDate, Value, "LastModifiedDate", False)
			End Set
		End Property

		Public Property InterfaceCategory As InterfaceCategory
			Get
				' The first read creates and stores an empty InterfaceCategory without going
				' through SetFieldValue. After that the field is no longer Nothing, so
				' EmitDefaultValue:=False stops dropping it and an empty category object is
				' written on the next serialization. Unlike the scalar fields, it has no DataField
				' attribute.
				If m_InterfaceCategory Is Nothing Then
					m_InterfaceCategory = New InterfaceCategory
				End If
				Return m_InterfaceCategory
			End Get
			Set(ByVal Value As InterfaceCategory)
				SetFieldValue(m_InterfaceCategory, Value, "InterfaceCategory", True)
			End Set
		End Property

		Public Property IsImplementation As Boolean
			Get
				Return m_IsImplementation
			End Get
			Set(value As Boolean)
				SetFieldValue(m_IsImplementation, value, "IsImplementation", True)
			End Set
		End Property

#End Region

#Region " Protected Methods "

		''' <summary>
		''' Runs just before writing. Whitespace-only strings, for example "  ", are set to Nothing
		''' so EmitDefaultValue:=False omits them. The change is made on this live instance, so
		''' OnSerializedMethod has to run afterwards to put String.Empty back.
		''' </summary>
		<OnSerializing()>
		Friend Overloads Sub OnSerializingMethod(context As StreamingContext)
			' Make sure to clear certain properties before serialization to save memory usage
			If String.IsNullOrWhiteSpace(Me.m_Description) Then
				Me.m_Description = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_InterfaceCode) Then
				Me.m_InterfaceCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_HelpDescription) Then
				Me.m_HelpDescription = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_ClassName) Then
				Me.m_ClassName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_AssemblyName) Then
				Me.m_AssemblyName = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after writing and turns each of the five strings back from Nothing to String.Empty.
		''' Because it tests only for Nothing, a field that held "  " before serialization ends as
		''' String.Empty, and so does a field a caller had set to Nothing.
		''' </summary>
		<OnSerialized()>
		Friend Overloads Sub OnSerializedMethod(context As StreamingContext)
			' Restore any values that needs to be default
			If Me.m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
			If Me.m_InterfaceCode Is Nothing Then
				Me.m_InterfaceCode = String.Empty
			End If
			If Me.m_HelpDescription Is Nothing Then
				Me.m_HelpDescription = String.Empty
			End If
			If Me.m_ClassName Is Nothing Then
				Me.m_ClassName = String.Empty
			End If
			If Me.m_AssemblyName Is Nothing Then
				Me.m_AssemblyName = String.Empty
			End If
		End Sub

		''' <summary>
		''' Data-contract deserialization runs neither field initializers nor the constructor, so
		''' members omitted from the input arrive as Nothing. This hook restores the same five
		''' strings to String.Empty, so after a round trip the caller again sees non-Nothing
		''' strings.
		''' </summary>
		<OnDeserialized()>
		Friend Overloads Sub OnDeserializedMethod(context As StreamingContext)
			' Restore any values that needs to be default
			If Me.m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
			If Me.m_InterfaceCode Is Nothing Then
				Me.m_InterfaceCode = String.Empty
			End If
			If Me.m_HelpDescription Is Nothing Then
				Me.m_HelpDescription = String.Empty
			End If
			If Me.m_ClassName Is Nothing Then
				Me.m_ClassName = String.Empty
			End If
			If Me.m_AssemblyName Is Nothing Then
				Me.m_AssemblyName = String.Empty
			End If
		End Sub

#End Region

	End Class
#End Region

#Region " InterfaceVendor "
	''' <summary>
	''' InterfaceVendor object for database table InterfaceVendor
	''' </summary>
	<Serializable(), _
	 DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
	 DataTable("Connection_Company", "InterfaceVendor", "", "interfacevendor_id"), _
	 KnownType(GetType(InterfaceType))> _
	Public Class InterfaceVendor
		Inherits InsObject

#Region " Declarations "

		''' <summary>
		''' The DataTable attribute names interfacevendor_id, which InterfaceType also carries as
		''' m_InterfaceVendorId. The KnownType attribute on this class names InterfaceType, the type
		''' of the nested member below.
		''' </summary>
		<DataField("interfacevendor_id")> _
		<DataMember(Name:="InterfaceVendorId", EmitDefaultValue:=False)> _
		Protected m_InterfaceVendorId As Integer
		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String = String.Empty
		<DataField("pcadded_date")> _
		<DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
		Protected m_PCAddedDate As DateTime = #1/1/1800#
		<DataField("last_modified_date")> _
		<DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
		Protected m_LastModifiedDate As DateTime = #1/1/1800#
		''' <summary>
		''' This is the only DataField attribute in these classes with a second argument (True); its
		''' effect lives in the attribute itself.
		''' </summary>
		<DataField("interfacecategory_id", True)>
		<DataMember(Name:="InterfaceCategoryId", EmitDefaultValue:=False)>
		Protected m_InterfaceCategoryId As Integer
		' Always want a non-Nothing object for the child object property
		' To change life-time, declare as Protected and expose as a Property
		<DataMember(Name:="InterfaceType", _
					EmitDefaultValue:=False)> _
		Protected m_InterfaceType As InterfaceType
		<DataField("is_implementation")> _
		<DataMember(Name:="IsImplementation", _
					EmitDefaultValue:=False)> _
		Protected m_IsImplementation As Boolean

#End Region

		''' <summary>
		''' Create an instance of the InterfaceVendor class.
		''' </summary>
		''' <remarks>InterfaceVendor object for database table InterfaceVendor</remarks>
		Public Sub New()
		End Sub

#Region " Properties "

		Public Property InterfaceVendorId As Integer
			Get
				Return m_InterfaceVendorId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_InterfaceVendorId, Value, "InterfaceVendorId", True)
			End Set
		End Property

		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Description, Value, "Description", True)
			End Set
		End Property

		Public Property PCAddedDate As DateTime
			Get
				Return m_PCAddedDate
			End Get
			Set(ByVal Value As DateTime)
				SetFieldValue(m_PCAddedDate, Value, "PCAddedDate", False)
			End Set
		End Property

		Public Property LastModifiedDate As DateTime
			Get
				Return m_LastModifiedDate
			End Get
			Set(ByVal Value As DateTime)
				SetFieldValue(m_LastModifiedDate, Value, "LastModifiedDate", False)
			End Set
		End Property

		Public Property InterfaceCategoryId As Integer
			Get
				Return m_InterfaceCategoryId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_InterfaceCategoryId, Value, "InterfaceCategoryId", True)
			End Set
		End Property

		Public Property InterfaceType As InterfaceType
			Get
				' Same lazy creation as InterfaceType.InterfaceCategory. The first read stores a
				' new empty InterfaceType, so it is serialized from then on even if nothing was
				' assigned, and the nested object runs its own hooks for its five strings.
				If m_InterfaceType Is Nothing Then
					m_InterfaceType = New InterfaceType
				End If
				Return m_InterfaceType
			End Get
			Set(ByVal Value As InterfaceType)
				SetFieldValue(m_InterfaceType, Value, "InterfaceType", True)
			End Set
		End Property

		Public Property IsImplementation As Boolean
			Get
				Return m_IsImplementation
			End Get
			Set(value As Boolean)
				SetFieldValue(m_IsImplementation, value, "IsImplementation", True)
			End Set
		End Property

#End Region

		''' <summary>
		''' Only Description is blank-checked in this class. The two dates keep their early default
		''' and are written as they are.
		''' </summary>
		<OnSerializing()>
		Friend Overloads Sub OnSerializingMethod(context As StreamingContext)
			'-- Make sure to clear certain properties before serialization to save memory usage
			If String.IsNullOrWhiteSpace(Me.m_Description) Then
				Me.m_Description = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Overloads Sub OnSerializedMethod(context As StreamingContext)
			'-- Restore any values that needs to be default
			If Me.m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
		End Sub

		''' <summary>
		''' An absent Description would otherwise stay Nothing, because the field initializer is not
		''' run on deserialized instances.
		''' </summary>
		<OnDeserialized()>
		Friend Overloads Sub OnDeserializedMethod(context As StreamingContext)
			'-- Restore any values that needs to be default
			If Me.m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
		End Sub

	End Class
#End Region

#Region " InsuranceRiskServicesTransmission "
	<Serializable(), _
	 DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
	 DataLoader("Connection_Company", "InsuranceRiskServicesTransmission"), _
	 DataTable("Connection_Company", "InsuranceRiskServicesTransmission", "insuranceriskservicestransmission_id", "insuranceriskservicestransmission_id"), _
	 KnownType(GetType(InsuranceRiskServicesTransmissionError))> _
	Partial Public Class InsuranceRiskServicesTransmission
		Inherits InsPolicyObject

#Region " Declarations "

		''' <summary>
		''' The key is held as an IdValue object rather than an Integer, so it starts as Nothing and
		''' the property getter creates one on first read. The DataTable attribute passes this
		''' column name as both its third and fourth argument, whereas the InterfaceType and
		''' InterfaceVendor tables pass an empty third argument.
		''' </summary>
		<DataField("insuranceriskservicestransmission_id")> _
		<DataMember(Name:="InsuranceRiskServicesTransmissionId", EmitDefaultValue:=False)> _
		Protected m_InsuranceRiskServicesTransmissionId As IdValue

		<DataField("unit_num")> _
		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
		Protected m_UnitNum As Integer

		''' <summary>
		''' ThirdPartyTypeId, UsersId and ThirdPartyStatusId are Private rather than Protected, so
		''' derived classes can reach them only through their properties.
		''' </summary>
		<DataField("thirdpartytype_id")> _
		<DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
		Private m_ThirdPartyTypeId As Integer

		<DataField("users_id")> _
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Private m_UsersId As Integer

		<DataField("thirdpartystatus_id")> _
		<DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
		Private m_ThirdPartyStatusId As Integer

		''' <summary>
		''' The hooks below switch the two InsDateTime fields between their empty and nothing states
		''' with SetToNothing and SetToEmpty rather than replacing them.
		''' </summary>
		<DataField("sent_date")> _
		<DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
		Protected m_SentDate As InsDateTime

		<DataField("received_date")> _
		<DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
		Protected m_ReceivedDate As InsDateTime

		<DataField("export_xml")>
		<DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
		Protected m_ExportXML As String = String.Empty

		<DataField("import_xml")>
		<DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
		Protected m_ImportXML As String = String.Empty

		''' <summary>
		''' The hooks leave ErrorCode and ErrorDescription alone. Empty values are therefore written
		''' as empty strings rather than omitted, and if the member is absent on read it comes back
		''' as Nothing.
		''' </summary>
		<DataField("error_code")>
		<DataMember(Name:="ErrorCode", EmitDefaultValue:=False)>
		Protected m_ErrorCode As String = String.Empty

		<DataField("error_dscr")>
		<DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
		Protected m_ErrorDescription As String = String.Empty

		<DataField("system_generated_request")>
		<DataMember(Name:="SystemGeneratedRequestIndicator", EmitDefaultValue:=False)>
		Protected m_SystemGeneratedRequestIndicator As Boolean

		<DataField("case_identifier")>
		<DataMember(Name:="CaseIdentifier", EmitDefaultValue:=False)>
		Protected m_CaseIdentifier As String = String.Empty

		<DataField("case_number")>
		<DataMember(Name:="CaseNumber", EmitDefaultValue:=False)>
		Protected m_CaseNumber As Integer

		''' <summary>
		''' NonSerialized keeps the cached child registry out of binary serialization, and it has no
		''' DataMember, so data-contract output skips it too. After reading it is Nothing until the
		''' Children property rebuilds it.
		''' </summary>
		<NonSerialized()>
		Private m_Children As Children(Of InsuranceRiskServicesTransmission)

#End Region

		Public Sub New()
		End Sub

#Region " Properties "

		Public Property InsuranceRiskServicesTransmissionId As IdValue
			Get
				' Creates an empty IdValue when none is set, so callers can read it without a
				' Nothing check. Like the other lazy getters, it stores the new object directly
				' and bypasses SetFieldValue.
				If m_InsuranceRiskServicesTransmissionId Is Nothing Then
					m_InsuranceRiskServicesTransmissionId = New IdValue
				End If
				Return m_InsuranceRiskServicesTransmissionId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_InsuranceRiskServicesTransmissionId, value, "InsuranceRiskServicesTransmissionId", True)
			End Set
		End Property

		Public Property UnitNum As Integer
			Get
				Return m_UnitNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_UnitNum, value, "UnitNum", True)
			End Set
		End Property

		Public Property ThirdPartyTypeId As Integer
			Get
				Return m_ThirdPartyTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(Me.m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
			End Set
		End Property

		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				SetFieldValue(m_UsersId, value, "UsersId", True)
			End Set
		End Property

		Public Property ThirdPartyStatusId As Integer
			Get
				Return m_ThirdPartyStatusId
			End Get
			Set(value As Integer)
				SetFieldValue(Me.m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
			End Set
		End Property

		Public Property SentDate As InsDateTime
			Get
				Return m_SentDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_SentDate, value, "SentDate", True)
			End Set
		End Property

		Public Property ReceivedDate As InsDateTime
			Get
				Return m_ReceivedDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
			End Set
		End Property

		Public Property ExportXML As String
			Get
				Return m_ExportXML
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ExportXML, value, "ExportXML", True)
			End Set
		End Property

		Public Property ImportXML As String
			Get
				Return m_ImportXML
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ImportXML, value, "ImportXML", True)
			End Set
		End Property

		Public Property ErrorCode As String
			Get
				Return m_ErrorCode
			End Get
			Set(value As String)
				SetFieldValue(m_ErrorCode, value, "ErrorCode", True)
			End Set
		End Property

		Public Property ErrorDescription As String
			Get
				Return m_ErrorDescription
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ErrorDescription, value, "ErrorDescription", True)
			End Set
		End Property

		Public Property SystemGeneratedRequestIndicator As Boolean
			Get
				Return m_SystemGeneratedRequestIndicator
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_SystemGeneratedRequestIndicator, value, "SystemGeneratedRequestIndicator", True)
			End Set
		End Property

		Public Property CaseIdentifier As String
			Get
				Return m_CaseIdentifier
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_CaseIdentifier, value, "CaseIdentifier", True)
			End Set
		End Property

		Public Property CaseNumber As Integer
			Get
				Return m_CaseNumber
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CaseNumber, value, "CaseNumber", True)
			End Set
		End Property

		''' <summary>
		''' Serialized like the other fields even though it is declared among the properties.
		''' EmitDefaultValue:=False omits it only while it is Nothing, so once the getter has
		''' created the empty collection, the empty collection is written.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="InsuranceRiskServicesTransmissionError", EmitDefaultValue:=False)>
		Protected m_InsuranceRiskServicesTransmissionError As InsCollection(Of InsuranceRiskServicesTransmissionError)
		Public Property InsuranceRiskServicesTransmissionError As InsCollection(Of InsuranceRiskServicesTransmissionError)
			Get
				If m_InsuranceRiskServicesTransmissionError Is Nothing Then
					m_InsuranceRiskServicesTransmissionError = New InsCollection(Of InsuranceRiskServicesTransmissionError)
				End If
				Return m_InsuranceRiskServicesTransmissionError
			End Get
			Set(ByVal value As InsCollection(Of InsuranceRiskServicesTransmissionError))
				' Passes False as the last argument, unlike the scalar setters of this class, and
				' gives the SetFieldValue type argument explicitly.
				SetFieldValue(Of InsCollection(Of InsuranceRiskServicesTransmissionError))(m_InsuranceRiskServicesTransmissionError, value, "InsuranceRiskServicesTransmissionError", False)
			End Set
		End Property

#End Region

#Region "Overridden Properties"

		Public Overrides ReadOnly Property Children As Children

			Get
				' Built once and then cached. A new registry is created from MyBase.Children, and
				' the error collection is added under its property name with one lambda that reads
				' the property and one that assigns it, so the collection can be reached by that
				' name through Children.
				If m_Children Is Nothing Then

					m_Children = New Children(Of InsuranceRiskServicesTransmission)(MyBase.Children)

					' The setter lambda assigns through the property, so replacing the collection
					' this way still goes through SetFieldValue.
					m_Children.Add(Of InsCollection(Of InsuranceRiskServicesTransmissionError))("InsuranceRiskServicesTransmissionError", _
																												  Function(x) x.InsuranceRiskServicesTransmissionError, _
																												  Sub(x, y) x.InsuranceRiskServicesTransmissionError = y)
				End If

				Return m_Children

			End Get

		End Property

#End Region

#Region "Subs and Functions to handle Serializaiton eliminating empty properties"

		''' <summary>
		''' Before writing, blank ExportXML, ImportXML and CaseIdentifier become Nothing and empty
		''' dates are switched with SetToNothing, following the same pattern as the other classes.
		''' Both steps change this instance, which is why OnSerializedMethod reverses them.
		''' </summary>
		<OnSerializing()>
		Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)

			' Make sure to clear certain properties before serialization to save memory usage 
			If String.IsNullOrWhiteSpace(m_ExportXML) Then
				m_ExportXML = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ImportXML) Then
				m_ImportXML = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CaseIdentifier) Then
				m_CaseIdentifier = Nothing
			End If
			If m_SentDate.IsEmpty Then
				m_SentDate.SetToNothing()
			End If
			If m_ReceivedDate.IsEmpty Then
				m_ReceivedDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Reverses the pre-write step. It tests IsNothing rather than remembering what it changed,
		''' so a date that was already in its nothing state before serialization also ends up empty,
		''' just as a Nothing string ends as String.Empty.
		''' </summary>
		<OnSerialized()>
		Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)

			' Restore any values that needs to be default 
			If m_ExportXML Is Nothing Then
				m_ExportXML = String.Empty
			End If
			If m_ImportXML Is Nothing Then
				m_ImportXML = String.Empty
			End If
			If m_CaseIdentifier Is Nothing Then
				m_CaseIdentifier = String.Empty
			End If
			If m_SentDate.IsNothing Then
				m_SentDate.SetToEmpty()
			End If
			If m_ReceivedDate.IsNothing Then
				m_ReceivedDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Applies the same restoration to freshly read objects, where omitted strings arrive as
		''' Nothing because initializers do not run. ErrorCode, ErrorDescription and the error
		''' collection are not restored here, so an absent collection stays Nothing until its getter
		''' is read.
		''' </summary>
		<OnDeserialized()>
		Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)

			' Restore any values that needs to be default 
			If m_ExportXML Is Nothing Then
				m_ExportXML = String.Empty
			End If
			If m_ImportXML Is Nothing Then
				m_ImportXML = String.Empty
			End If
			If m_CaseIdentifier Is Nothing Then
				m_CaseIdentifier = String.Empty
			End If
			If m_SentDate.IsNothing Then
				m_SentDate.SetToEmpty()
			End If
			If m_ReceivedDate.IsNothing Then
				m_ReceivedDate.SetToEmpty()
			End If
		End Sub

#End Region

	End Class
#End Region

#Region " InsuranceRiskServicesTransmissionError "
	''' <summary>
	''' Holds the numbered errors of one transmission. The DataTable attribute lists the
	''' transmission id column and the error number column after an empty argument, and the parent
	''' transmission keeps these rows in the collection it registers in Children.
	''' </summary>
	<Serializable(), _
	 DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
	 DataLoader("Connection_Company", "InsuranceRiskServicesTransmissionError"), _
	 DataTable("Connection_Company", "InsuranceRiskServicesTransmissionError", "", "insuranceriskservicestransmission_id", "insuranceriskservicestransmissionerror_num")> _
	Public Class InsuranceRiskServicesTransmissionError
		Inherits InsObject

#Region " Declarations "

		<DataField("insuranceriskservicestransmission_id")> _
		<DataMember(Name:="InsuranceRiskServicesTransmissionId", EmitDefaultValue:=False)> _
		Protected m_InsuranceRiskServicesTransmissionId As IdValue

		''' <summary>
		''' Held as a Byte, so error numbers range from 0 to 255, and a value of 0 is left out of
		''' data-contract output by EmitDefaultValue:=False. Converting a larger number such as 256
		''' to Byte in VB raises an OverflowException when overflow checking is on, which is the
		''' default.
		''' </summary>
		<DataField("insuranceriskservicestransmissionerror_num")>
		<DataMember(Name:="InsuranceRiskServicesTransmissionErrorNum", EmitDefaultValue:=False)>
		Protected m_InsuranceRiskServicesTransmissionErrorNum As Byte

		<DataField("code")>
		<DataMember(Name:="Code", EmitDefaultValue:=False)>
		Protected m_Code As String = String.Empty

		<DataField("dscr")>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String = String.Empty

		<DataField("pcadded_date")>
		<DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
		Protected m_PCAddedDate As DateTime = #1/1/1800#

#End Region

		Public Sub New()
		End Sub

#Region " Properties "

		Public Property InsuranceRiskServicesTransmissionId As IdValue
			Get
				If m_InsuranceRiskServicesTransmissionId Is Nothing Then
					m_InsuranceRiskServicesTransmissionId = New IdValue
				End If
				Return m_InsuranceRiskServicesTransmissionId
			End Get
			Set(value As IdValue)
				SetFieldValue(m_InsuranceRiskServicesTransmissionId, value, "InsuranceRiskServicesTransmissionId", True)
			End Set
		End Property

		Public Property InsuranceRiskServicesTransmissionErrorNum As Byte
			Get
				Return m_InsuranceRiskServicesTransmissionErrorNum
			End Get
			Set(ByVal value As Byte)
				SetFieldValue(m_InsuranceRiskServicesTransmissionErrorNum, value, "InsuranceRiskServicesTransmissionErrorNum", True)
			End Set
		End Property

		Public Property Code As String
			Get
				Return m_Code
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Code, value, "Code", True)
			End Set
		End Property

		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property PCAddedDate As DateTime
			Get
				Return m_PCAddedDate
			End Get
			Set(ByVal value As DateTime)
				' Passes True as the last argument, whereas the PCAddedDate setters of
				' InterfaceType and InterfaceVendor pass False.
				SetFieldValue(m_PCAddedDate, value, "PCAddedDate", True)
			End Set
		End Property

#End Region

#Region "Subs and Functions to handle Serializaiton eliminating empty properties"

		''' <summary>
		''' Blank Code and Description become Nothing so they are omitted. The date and the Byte
		''' number are left as they are.
		''' </summary>
		<OnSerializing()>
		Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)

			' Make sure to clear certain properties before serialization to save memory usage 
			If String.IsNullOrWhiteSpace(m_Code) Then
				m_Code = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)

			' Restore any values that needs to be default 
			If m_Code Is Nothing Then
				m_Code = String.Empty
			End If
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
		End Sub

		''' <summary>
		''' Restores Code and Description after reading. The transmission id is not restored, so an
		''' absent one stays Nothing until the property getter creates an empty IdValue.
		''' </summary>
		<OnDeserialized()>
		Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)

			' Restore any values that needs to be default 
			If m_Code Is Nothing Then
				m_Code = String.Empty
			End If
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
		End Sub

#End Region

	End Class
#End Region

End Namespace
