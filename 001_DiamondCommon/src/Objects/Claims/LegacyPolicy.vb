' Carries a policy's identifying data, parties, drivers, vehicles, properties and coverage as a
' plain serializable data contract, and LegacyImport holds one of these as its Policy. Scalar
' properties read and write their fields directly, with no validation or base-class call. Every
' reference-typed property except the strings creates an empty instance or list on first read, so
' callers can add to DriverApplicants or set fields on Insured1 without null checks. No member
' sets EmitDefaultValue, so all of them are written, including zero numbers and Nothing
' references.
Imports System.Runtime.Serialization

Namespace Objects.Claims
	<DataContract(Name:="LegacyPolicy", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
	Serializable()>
	Public Class LegacyPolicy

#Region " Data Members "

		''' <summary>
		''' A payload missing this member deserializes to Nothing rather than String.Empty, because
		''' the serializer skips field initializers; the same holds for Company, AgencyCode and
		''' ExternalPolicyURL.
		''' </summary>
		<DataMember(Name:="PolicyNumber")>
		Protected m_PolicyNumber As String = String.Empty

		<DataMember(Name:="PolicyVersionNumber")>
		Protected m_PolicyVersionNumber As Integer

		<DataMember(Name:="VersionId")>
		Protected m_VersionId As Integer

		<DataMember(Name:="PolicyStatusCode")>
		Protected m_PolicyStatusCode As Integer

		<DataMember(Name:="Company")>
		Protected m_Company As String = String.Empty

		<DataMember(Name:="StateId")>
		Protected m_StateId As Enums.State

		<DataMember(Name:="LOBId")>
		Protected m_LOBId As Integer

		''' <summary>
		''' An unset Date holds Date.MinValue, which is still serialized, so consumers see a
		''' real-looking value rather than an absent one.
		''' </summary>
		<DataMember(Name:="PolicyEffectiveDate")>
		Protected m_PolicyEffectiveDate As Date

		<DataMember(Name:="PolicyExpirationDate")>
		Protected m_PolicyExpirationDate As Date

		''' <summary>
		''' These four LegacyEntity fields share one type; which party each one represents depends
		''' only on the field it sits in.
		''' </summary>
		<DataMember(Name:="Insured1")>
		Protected m_Insured1 As LegacyEntity

		<DataMember(Name:="Insured2")>
		Protected m_Insured2 As LegacyEntity


		<DataMember(Name:="Agency")>
		Protected m_Agency As LegacyEntity

		<DataMember(Name:="AgencyCode")>
		Protected m_AgencyCode As String = String.Empty

		<DataMember(Name:="AgencyProducer")>
		Protected m_AgencyProducer As LegacyEntity

		<DataMember(Name:="DriverApplicants")>
		Protected m_DriverApplicants As List(Of LegacyDriverApplicant)

		<DataMember(Name:="Vehicles")>
		Protected m_Vehicles As List(Of LegacyPolicyVehicle)

		<DataMember(Name:="Properties")>
		Protected m_Properties As List(Of LegacyPolicyProperty)

		<DataMember(Name:="PolicyCoverage")>
		Protected m_PolicyCoverage As LegacyPolicyCoverage

		<DataMember(Name:="ExternalPolicyURL")>
		Protected m_ExternalPolicyURL As String = String.Empty

#End Region

#Region " Public Properties "

		Public Property PolicyNumber As String
			Get
				Return m_PolicyNumber
			End Get
			Set(value As String)
				m_PolicyNumber = value
			End Set
		End Property

		Public Property PolicyVersionNumber As Integer
			Get
				Return m_PolicyVersionNumber
			End Get
			Set(value As Integer)
				m_PolicyVersionNumber = value
			End Set
		End Property

		Public Property VersionId As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				m_VersionId = value
			End Set
		End Property

		Public Property PolicyStatusCode As Integer
			Get
				Return m_PolicyStatusCode
			End Get
			Set(value As Integer)
				m_PolicyStatusCode = value
			End Set
		End Property

		Public Property Company As String
			Get
				Return m_Company
			End Get
			Set(value As String)
				m_Company = value
			End Set
		End Property

		Public Property StateId As Enums.State
			Get
				Return m_StateId
			End Get
			Set(value As Enums.State)
				m_StateId = value
			End Set
		End Property

		Public Property LOBId As Integer
			Get
				Return m_LOBId
			End Get
			Set(value As Integer)
				m_LOBId = value
			End Set
		End Property

		Public Property PolicyEffectiveDate As Date
			Get
				Return m_PolicyEffectiveDate
			End Get
			Set(value As Date)
				m_PolicyEffectiveDate = value
			End Set
		End Property

		Public Property PolicyExpirationDate As Date
			Get
				Return m_PolicyExpirationDate
			End Get
			Set(value As Date)
				m_PolicyExpirationDate = value
			End Set
		End Property

		Public Property Insured1 As LegacyEntity
			Get
				' Reading an unset Insured1 creates and stores an empty entity, so merely
				' inspecting it changes what gets serialized: a fresh policy writes Insured1 as
				' nil, but after one read it writes an empty entity.
				If m_Insured1 Is Nothing Then m_Insured1 = New LegacyEntity
				Return m_Insured1
			End Get
			Set(value As LegacyEntity)
				m_Insured1 = value
			End Set
		End Property

		Public Property Insured2 As LegacyEntity
			Get
				If m_Insured2 Is Nothing Then m_Insured2 = New LegacyEntity
				Return m_Insured2
			End Get
			Set(value As LegacyEntity)
				m_Insured2 = value
			End Set
		End Property

		Public Property Agency As LegacyEntity
			Get
				If m_Agency Is Nothing Then m_Agency = New LegacyEntity
				Return m_Agency
			End Get
			Set(value As LegacyEntity)
				m_Agency = value
			End Set
		End Property

		Public Property AgencyCode As String
			Get
				Return m_AgencyCode
			End Get
			Set(value As String)
				m_AgencyCode = value
			End Set
		End Property

		Public Property AgencyProducer As LegacyEntity
			Get
				If m_AgencyProducer Is Nothing Then m_AgencyProducer = New LegacyEntity
				Return m_AgencyProducer
			End Get
			Set(value As LegacyEntity)
				m_AgencyProducer = value
			End Set
		End Property

		Public Property DriverApplicants() As List(Of LegacyDriverApplicant)
			Get
				' The list is created once and then kept, so each read returns the same instance
				' and callers add items to it directly. Assigning Nothing resets it to a new empty
				' list on the next read.
				If m_DriverApplicants Is Nothing Then m_DriverApplicants = New List(Of LegacyDriverApplicant)
				Return m_DriverApplicants
			End Get
			Set(value As List(Of LegacyDriverApplicant))
				m_DriverApplicants = value
			End Set
		End Property

		Public Property Vehicles() As List(Of LegacyPolicyVehicle)
			Get
				If m_Vehicles Is Nothing Then m_Vehicles = New List(Of LegacyPolicyVehicle)
				Return m_Vehicles
			End Get
			Set(value As List(Of LegacyPolicyVehicle))
				m_Vehicles = value
			End Set
		End Property

		Public Property Properties() As List(Of LegacyPolicyProperty)
			Get
				If m_Properties Is Nothing Then m_Properties = New List(Of LegacyPolicyProperty)
				Return m_Properties
			End Get
			Set(value As List(Of LegacyPolicyProperty))
				' The assigned list is stored as is, not copied, so later changes the caller makes
				' to that list show up here.
				m_Properties = value
			End Set
		End Property

		Public Property PolicyCoverage As LegacyPolicyCoverage
			Get
				' PolicyCoverage follows the same create-on-read rule; a deserialized payload that
				' sends nil leaves the field Nothing until its first read.
				If m_PolicyCoverage Is Nothing Then m_PolicyCoverage = New LegacyPolicyCoverage
				Return m_PolicyCoverage
			End Get
			Set(value As LegacyPolicyCoverage)
				m_PolicyCoverage = value
			End Set
		End Property

		Public Property ExternalPolicyURL As String
			Get
				Return m_ExternalPolicyURL
			End Get
			Set(value As String)
				m_ExternalPolicyURL = value
			End Set
		End Property

#End Region

	End Class

End Namespace
