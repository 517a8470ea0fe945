' Holds one license record tied to an AutoInfoTransmission id and a unit number: issue and
' expiration dates, class, restrictions, status text and two integer ids, mapped to columns by
' DataField and exposed as data contract members. Every setter goes through SetFieldValue or
' SetFieldValue2 with the property's name instead of writing the field directly. Three
' serialization callbacks share the string and date fields: blank values become Nothing just
' before writing, then go back to empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
	''' <summary>
	''' The DataTable attribute names autoinfotransmissionlicenseinformation_id both as its third
	''' argument and as the only entry of its column array, whereas the link class in this namespace
	''' leaves that argument empty and lists three columns.
	''' </summary>
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "AutoInfoTransmissionLicenseInformation", "autoinfotransmissionlicenseinformation_id", New String() {"autoinfotransmissionlicenseinformation_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class AutoInfoTransmissionLicenseInformation
		Inherits InsTableObject
		''' <summary>
		''' Constructor
		''' </summary>
		Public Sub New()

		End Sub
		''' <summary>autoinfotransmissionlicenseinformation_id</summary>
		<DataMember(Name:="AutoInfoTransmissionLicenseInformationID", EmitDefaultValue:=False)> _
		<DataField("autoinfotransmissionlicenseinformation_id")> _
		Protected m_AutoInfoTransmissionLicenseInformationID As Integer
		''' <summary>Property for autoinfotransmissionlicenseinformation_id</summary>
		Public Property AutoInfoTransmissionLicenseInformationID() As Integer
			Get
				Return m_AutoInfoTransmissionLicenseInformationID
			End Get
			Set(ByVal Value As Integer)
				' The string passed here is the property's own name; keep it in step if the
				' property is renamed.
				SetFieldValue(m_AutoInfoTransmissionLicenseInformationID, Value, "AutoInfoTransmissionLicenseInformationID")
			End Set
		End Property

		''' <summary>autoinfotransmission_id</summary>
		<DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)> _
		<DataField("autoinfotransmission_id")> _
		Protected m_AutoInfoTransmissionId As Integer
		''' <summary>Property for autoinfotransmission_id</summary>
		Public Property AutoInfoTransmissionId() As Integer
			Get
				Return m_AutoInfoTransmissionId
			End Get
			Set(ByVal Value As Integer)
				' Unlike the other setters, this one uses SetFieldValue2 with an extra True
				' argument, the same call the link class uses for this id.
				SetFieldValue2(m_AutoInfoTransmissionId, Value, "AutoInfoTransmissionId", True)
			End Set
		End Property

		''' <summary>unit_num</summary>
		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
		<DataField("unit_num")> _
		Protected m_UnitNum As Integer
		''' <summary>Property for unit_num</summary>
		Public Property UnitNum() As Integer
			Get
				Return m_UnitNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_UnitNum, Value, "UnitNum")
			End Set
		End Property

		''' <summary>issued_date</summary>
		<DataMember(Name:="IssuedDate", EmitDefaultValue:=False)> _
		<DataField("issued_date")> _
		Protected m_IssuedDate As InsDateTime
		''' <summary>Property for issued_date</summary>
		Public Property IssuedDate() As InsDateTime
			Get
				Return m_IssuedDate
			End Get
			Set(ByVal Value As InsDateTime)
				SetFieldValue(m_IssuedDate, Value, "IssuedDate")
			End Set
		End Property

		''' <summary>expiration_date</summary>
		<DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
		<DataField("expiration_date")> _
		Protected m_ExpirationDate As InsDateTime
		''' <summary>Property for expiration_date</summary>
		Public Property ExpirationDate() As InsDateTime
			Get
				Return m_ExpirationDate
			End Get
			Set(ByVal Value As InsDateTime)
				SetFieldValue(m_ExpirationDate, Value, "ExpirationDate")
			End Set
		End Property

		''' <summary>license_class</summary>
		<DataMember(Name:="LicenseClass", EmitDefaultValue:=False)> _
		<DataField("license_class")> _
		Protected m_LicenseClass As String = String.Empty
		''' <summary>Property for license_class</summary>
		Public Property LicenseClass() As String
			Get
				Return m_LicenseClass
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_LicenseClass, Value, "LicenseClass")
			End Set
		End Property

		''' <summary>restrictions</summary>
		<DataMember(Name:="Restrictions", EmitDefaultValue:=False)> _
		<DataField("restrictions")> _
		Protected m_Restrictions As String = String.Empty
		''' <summary>Property for restrictions</summary>
		Public Property Restrictions() As String
			Get
				Return m_Restrictions
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Restrictions, Value, "Restrictions")
			End Set
		End Property

        ''' <summary>license_status</summary>
        <DataMember(Name:="LicenseStatus", EmitDefaultValue:=False)> _
        <DataField("license_status")> _
        Protected m_LicenseStatus As String = String.Empty
        ''' <summary>Property for license_status</summary>
        Public Property LicenseStatus() As String
            Get
                Return m_LicenseStatus
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LicenseStatus, Value, "LicenseStatus")
            End Set
        End Property

		''' <summary>diamond_licensestatus_id</summary>
		<DataMember(Name:="DiamondLicenseStatusId", EmitDefaultValue:=False)> _
		<DataField("diamond_licensestatus_id")> _
		Protected m_DiamondLicenseStatusId As Integer
		''' <summary>Property for diamond_licensestatus_id</summary>
		Public Property DiamondLicenseStatusId() As Integer
            Get
                Return m_DiamondLicenseStatusId
            End Get
            Set(ByVal Value As Integer)
				SetFieldValue(m_DiamondLicenseStatusId, Value, "DiamondLicenseStatusId")
            End Set
        End Property
        ''' <summary>diamond_licensetype_id</summary>
        <DataMember(Name:="DiamondLicenseTypeId", EmitDefaultValue:=False)> _
        <DataField("diamond_licensetype_id")> _
        Protected m_DiamondLicenseTypeID As Int32
        ''' <summary>Property for diamond_licensetype_id</summary>
        Public Property DiamondLicenseTypeId() As Integer
            Get
                ' The field is declared Int32 and the property Integer; in Visual Basic these are
                ' the same type, so nothing is converted.
                Return m_DiamondLicenseTypeID
            End Get
            Set(ByVal Value As Integer)
				SetFieldValue(m_DiamondLicenseTypeID, Value, "DiamondLicenseTypeId")
            End Set
        End Property
        ''' <summary>
        ''' Runs before DataContractSerializer writes the object. Every member here has
        ''' EmitDefaultValue set to False, so turning a blank string into Nothing leaves it out of
        ''' the output instead of writing an empty element; for example, Restrictions holding three
        ''' spaces is not written at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The dates follow the same pattern through InsDateTime's own IsEmpty and SetToNothing
            ' calls.
            If m_IssuedDate.IsEmpty() Then m_IssuedDate.SetToNothing()
            If m_ExpirationDate.IsEmpty() Then m_ExpirationDate.SetToNothing()
            ' IsNullOrWhiteSpace also matches whitespace-only text, so after the write such a
            ' value comes back as String.Empty, not its original spaces.
            If String.IsNullOrWhiteSpace(m_LicenseClass) Then m_LicenseClass = Nothing
            If String.IsNullOrWhiteSpace(m_LicenseStatus) Then m_LicenseStatus = Nothing
            If String.IsNullOrWhiteSpace(m_Restrictions) Then m_Restrictions = Nothing
        End Sub

        ''' <summary>
        ''' Undoes the blanking on the live object after writing, so callers go on seeing
        ''' String.Empty and empty dates; without it, serializing would leave blank fields as
        ''' Nothing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_IssuedDate.IsNothing() Then m_IssuedDate.SetToEmpty()
            If m_ExpirationDate.IsNothing() Then m_ExpirationDate.SetToEmpty()
            If m_LicenseClass Is Nothing Then m_LicenseClass = String.Empty
            If m_LicenseStatus Is Nothing Then m_LicenseStatus = String.Empty
            If m_Restrictions Is Nothing Then m_Restrictions = String.Empty
        End Sub

        ''' <summary>
        ''' DataContractSerializer builds the object without running the constructor or field
        ''' initializers, so members absent from the input would stay Nothing; this restores
        ''' String.Empty for the three strings and the empty state for both dates.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_IssuedDate.IsNothing() Then m_IssuedDate.SetToEmpty()
            If m_ExpirationDate.IsNothing() Then m_ExpirationDate.SetToEmpty()
            If m_LicenseClass Is Nothing Then m_LicenseClass = String.Empty
            If m_LicenseStatus Is Nothing Then m_LicenseStatus = String.Empty
            If m_Restrictions Is Nothing Then m_Restrictions = String.Empty
        End Sub
	End Class
End Namespace
