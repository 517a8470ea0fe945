' Holds one claim record and its related claim, claimant, transaction, address, policyholder and
' mortgage objects, inheriting from InsObject. Scalar fields carry DataField column names and
' DataMember contract names. Their setters pass through the inherited SetFieldValue. Child objects
' and collections are created on first read and registered in a cached Children map, so generic
' code can walk them by name. Serialization callbacks turn blank strings and empty dates into
' Nothing just before writing, so EmitDefaultValue:=False leaves them out. They restore empty
' values after writing and after reading.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects.Enums

Namespace Objects.ThirdParty
<Serializable()>
Partial Public Class ClaimCluePPropertyData
	Inherits InsObject

#Region "Declarations"

	''' <summary>
	''' DataField gives the stored column name and DataMember the contract name. With
	''' EmitDefaultValue:=False a Nothing string or a 0 integer is left out of the serialized
	''' output.
	''' </summary>
	<DataField("am_best_number")> <DataMember(Name:="AmBestNumber", EmitDefaultValue:=False)> Protected m_AmBestNumber As String = String.Empty
	''' <summary>
	''' Has no initializer, so on a new object this is Nothing rather than String.Empty, as is
	''' m_CustomerName, until one of the serialization callbacks sets it to String.Empty.
	''' </summary>
	<DataField("clue_source")> <DataMember(Name:="SourceID", EmitDefaultValue:=False)> Protected m_SourceID As String
	''' <summary>
	''' BeginDate and EndDate have no DataField attribute, so they take part only in the data
	''' contract. The same holds for ClueCode, ClueDisposition, CoverageDescription, DLState,
	''' Description, FeatureStatus, LobName, LossLocation and RelationshipId.
	''' </summary>
	<DataMember(Name:="BeginDate", EmitDefaultValue:=False)> Protected m_BeginDate As InsDateTime
	<DataMember(Name:="EndDate", EmitDefaultValue:=False)> Protected m_EndDate As InsDateTime
	<DataField("company_name")> <DataMember(Name:="CustomerName", EmitDefaultValue:=False)> Protected m_CustomerName As String
	<DataField("catastrophe")> <DataMember(Name:="Catastrophe", EmitDefaultValue:=False)> Protected m_Catastrophe As Integer
	<DataField("causeofloss")> <DataMember(Name:="CauseOfLoss", EmitDefaultValue:=False)> Protected m_CauseOfLoss As String = String.Empty
	<DataField("claimant_num")> <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer
	''' <summary>
	''' Starts at -1, not 0. EmitDefaultValue:=True means the value is written even when it is 0,
	''' while the other integer fields here drop 0 from the output.
	''' </summary>
	<DataField("claimstatus")> <DataMember(Name:="ClaimStatus", EmitDefaultValue:=True)> Protected m_ClaimStatus As Integer = -1
	<DataField("clue_date")> <DataMember(Name:="ClueDate", EmitDefaultValue:=False)> Protected m_ClueDate As InsDateTime
	<DataMember(Name:="ClueCode", EmitDefaultValue:=False)> Protected m_ClueCode As String = String.Empty
	<DataMember(Name:="ClueDisposition", EmitDefaultValue:=False)> Protected m_ClueDisposition As String = String.Empty
	<DataMember(Name:="CoverageDescription", EmitDefaultValue:=False)> Protected m_CoverageDescription As String = String.Empty
	<DataField("coveragecode")> <DataMember(Name:="CoverageCode", EmitDefaultValue:=False)> Protected m_CoverageCode As String = String.Empty
	<DataField("current_policy")> <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> Protected m_CurrentPolicy As String = String.Empty
	<DataMember(Name:="DLState", EmitDefaultValue:=False)> Protected m_DLState As String = String.Empty
	<DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
	<DataMember(Name:="FeatureStatus", EmitDefaultValue:=False)> Protected m_FeatureStatus As String = String.Empty
	<DataField("in_subro")> <DataMember(Name:="InSubro", EmitDefaultValue:=False)> Protected m_InSubro As Integer
	<DataMember(Name:="LobName", EmitDefaultValue:=False)> Protected m_LobName As String = String.Empty
	<DataMember(Name:="LossLocation", EmitDefaultValue:=False)> Protected m_LossLocation As String = String.Empty
	<DataMember(Name:="RelationshipId", EmitDefaultValue:=False)> Protected m_RelationshipId As Integer
	<DataField("subexposure_dscr")> <DataMember(Name:="SubExposureDescription", EmitDefaultValue:=False)> Protected m_SubExposureDescription As String = String.Empty
	<DataField("version_id")> <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer

	''' <summary>
	''' Child objects have no DataField. While a field is still Nothing it is omitted from the
	''' output, but reading its property creates an instance, which is then serialized.
	''' </summary>
	<DataMember(Name:="ClaimControl", EmitDefaultValue:=False)> Protected m_ClaimControl As ClaimControl
	<DataMember(Name:="Claimant", EmitDefaultValue:=False)> Protected m_Claimant As Diamond.Common.Objects.Claims.Claimant.Claimant
	<DataMember(Name:="ClaimTransaction", EmitDefaultValue:=False)> Protected m_ClaimTransaction As ClaimTransaction
	<DataMember(Name:="PrimaryResidence", EmitDefaultValue:=False)> Protected m_PrimaryResidence As ChoicePointAddress
	<DataMember(Name:="RiskAddress", EmitDefaultValue:=False)> Protected m_RiskAddress As ChoicePointAddress

#End Region

#Region " Public Properties "

	Public Property AmBestNumber As String
		Get
			Return m_AmBestNumber
		End Get
		Set
			' SetFieldValue receives the backing field, the new value and the property name. The
			' final argument is True for every scalar property in this class and False for every
			' child object or collection.
			Me.SetFieldValue(m_AmBestNumber, Value, "AmBestNumber", True)
		End Set
	End Property

	Public Property SourceID As String
		Get
			Return m_SourceID
		End Get
		Set
			Me.SetFieldValue(m_SourceID, Value, "SourceID", True)
		End Set
	End Property

	Public Property BeginDate As InsDateTime
		Get
			Return m_BeginDate
		End Get
		Set
			' Assigns the field directly instead of calling SetFieldValue, as the EndDate setter
			' also does, so whatever SetFieldValue does for the other properties is skipped for
			' these two dates.
			m_BeginDate = Value
		End Set
	End Property

	Public Property EndDate As InsDateTime
		Get
			Return m_EndDate
		End Get
		Set
			m_EndDate = Value
		End Set
	End Property

	Public Property CustomerName As String
		Get
			Return m_CustomerName
		End Get
		Set
			Me.SetFieldValue(m_CustomerName, Value, "CustomerName", True)
		End Set
	End Property

	Public Property Catastrophe As Integer
		Get
			Return m_Catastrophe
		End Get
		Set
			Me.SetFieldValue(m_Catastrophe, Value, "Catastrophe", True)
		End Set
	End Property

	Public Property CauseOfLoss As String
		Get
			Return m_CauseOfLoss
		End Get
		Set
			Me.SetFieldValue(m_CauseOfLoss, Value, "CauseOfLoss", True)
		End Set
	End Property

	Public Property ClaimantNum As Integer
		Get
			Return m_ClaimantNum
		End Get
		Set
			Me.SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
		End Set
	End Property

	Public Property ClaimStatus As Integer
		Get
			Return m_ClaimStatus
		End Get
		Set
			Me.SetFieldValue(m_ClaimStatus, Value, "ClaimStatus", True)
		End Set
	End Property

	Public Property ClueDate As InsDateTime
		Get
			Return m_ClueDate
		End Get
		Set
			' ClueDate, unlike BeginDate and EndDate, goes through SetFieldValue.
			Me.SetFieldValue(m_ClueDate, Value, "ClueDate", True)
		End Set
	End Property

	Public Property ClueCode As String
		Get
			Return m_ClueCode
		End Get
		Set
			Me.SetFieldValue(m_ClueCode, Value, "ClueCode", True)
		End Set
	End Property

	Public Property ClueDisposition As String
		Get
			Return m_ClueDisposition
		End Get
		Set
			Me.SetFieldValue(m_ClueDisposition, Value, "ClueDisposition", True)
		End Set
	End Property

	Public Property CoverageDescription As String
		Get
			Return m_CoverageDescription
		End Get
		Set
			Me.SetFieldValue(m_CoverageDescription, Value, "CoverageDescription", True)
		End Set
	End Property

	Public Property CoverageCode As String
		Get
			Return m_CoverageCode
		End Get
		Set
			Me.SetFieldValue(m_CoverageCode, Value, "CoverageCode", True)
		End Set
	End Property

	Public Property CurrentPolicy As String
		Get
			Return m_CurrentPolicy
		End Get
		Set
			Me.SetFieldValue(m_CurrentPolicy, Value, "CurrentPolicy", True)
		End Set
	End Property

	Public Property DLState As String
		Get
			Return m_DLState
		End Get
		Set
			Me.SetFieldValue(m_DLState, Value, "DLState", True)
		End Set
	End Property

	Public Property Description As String
		Get
			Return m_Description
		End Get
		Set
			Me.SetFieldValue(m_Description, Value, "Description", True)
		End Set
	End Property

	Public Property FeatureStatus As String
		Get
			Return m_FeatureStatus
		End Get
		Set
			Me.SetFieldValue(m_FeatureStatus, Value, "FeatureStatus", True)
		End Set
	End Property

	Public Property InSubro As Integer
		Get
			Return m_InSubro
		End Get
		Set
			Me.SetFieldValue(m_InSubro, Value, "InSubro", True)
		End Set
	End Property

	Public Property LobName As String
		Get
			Return m_LobName
		End Get
		Set
			Me.SetFieldValue(m_LobName, Value, "LobName", True)
		End Set
	End Property

	Public Property LossLocation As String
		Get
			Return m_LossLocation
		End Get
		Set
			Me.SetFieldValue(m_LossLocation, Value, "LossLocation", True)
		End Set
	End Property

	Public Property RelationshipId As Integer
		Get
			Return m_RelationshipId
		End Get
		Set
			Me.SetFieldValue(m_RelationshipId, Value, "RelationshipId", True)
		End Set
	End Property

	Public Property SubExposureDescription As String
		Get
			Return m_SubExposureDescription
		End Get
		Set
			Me.SetFieldValue(m_SubExposureDescription, Value, "SubExposureDescription", True)
		End Set
	End Property

	Public Property VersionId As Integer
		Get
			Return m_VersionId
		End Get
		Set
			Me.SetFieldValue(m_VersionId, Value, "VersionId", True)
		End Set
	End Property

	Public Property ClaimControl As ClaimControl
		Get
			' Lazily creates the child on first read. The getter never returns Nothing, but it
			' changes the object's state, so afterwards the child is included when serializing.
			If m_ClaimControl Is Nothing Then
				m_ClaimControl = New ClaimControl
				' Resets the change state of the freshly created placeholder right after
				' construction. The other child getters do the same, except those for the two
				' collections.
				m_ClaimControl.ResetIsChanged()
			End If
			Return m_ClaimControl
		End Get
		Set
			' Assigning Nothing stores Nothing. The next read of the property then creates a fresh
			' placeholder.
			Me.SetFieldValue(m_ClaimControl, Value, "ClaimControl", False)
		End Set
	End Property

	Public Property Claimant As Diamond.Common.Objects.Claims.Claimant.Claimant
		Get
			If m_Claimant Is Nothing Then
				m_Claimant = New Diamond.Common.Objects.Claims.Claimant.Claimant
				m_Claimant.ResetIsChanged()
			End If
			Return m_Claimant
		End Get
		Set
			Me.SetFieldValue(m_Claimant, Value, "Claimant", False)
		End Set
	End Property

	Public Property ClaimTransaction As ClaimTransaction
		Get
			If m_ClaimTransaction Is Nothing Then
				m_ClaimTransaction = New ClaimTransaction
				m_ClaimTransaction.ResetIsChanged()
			End If
			Return m_ClaimTransaction
		End Get
		Set
			Me.SetFieldValue(m_ClaimTransaction, Value, "ClaimTransaction", False)
		End Set
	End Property

	''' <summary>
	''' Declared next to its property instead of in Declarations, but follows the same contract
	''' rules, so a Nothing collection is left out of the output.
	''' </summary>
	<System.Runtime.Serialization.DataMember(Name:="Policyholders", EmitDefaultValue:=False)>
	Protected m_Policyholders As InsCollection(Of Policyholders)
	Public Property Policyholders As InsCollection(Of Policyholders)
		Get
			If m_Policyholders Is Nothing Then
				' A new collection is created without calling ResetIsChanged, unlike the
				' single-object children; Mortgagee below behaves the same way.
				m_Policyholders = New InsCollection(Of Policyholders)
			End If
			Return m_Policyholders
		End Get
		Set
			Me.SetFieldValue(m_Policyholders, Value, "Policyholders", False)
		End Set
	End Property

	Public Property PrimaryResidence As ChoicePointAddress
		Get
			If m_PrimaryResidence Is Nothing Then
				m_PrimaryResidence = New ChoicePointAddress
				m_PrimaryResidence.ResetIsChanged()
			End If
			Return m_PrimaryResidence
		End Get
		Set
			Me.SetFieldValue(m_PrimaryResidence, Value, "PrimaryResidence", False)
		End Set
	End Property

	Public Property RiskAddress As ChoicePointAddress
		Get
			If m_RiskAddress Is Nothing Then
				m_RiskAddress = New ChoicePointAddress
				m_RiskAddress.ResetIsChanged()
			End If
			Return m_RiskAddress
		End Get
		Set
			Me.SetFieldValue(m_RiskAddress, Value, "RiskAddress", False)
		End Set
	End Property
	<System.Runtime.Serialization.DataMember(Name:="Mortgagee", EmitDefaultValue:=False)>
	Protected m_Mortgagee As InsCollection(Of GetMortgageInfo)

	Public Property Mortgagee As InsCollection(Of GetMortgageInfo)
		Get
			' Same lazy creation as Policyholders, written on one line.
			If m_Mortgagee Is Nothing Then m_Mortgagee = New InsCollection(Of GetMortgageInfo)
			Return m_Mortgagee
		End Get
		Set
			Me.SetFieldValue(m_Mortgagee, Value, "Mortgagee", False)
		End Set
	End Property

#End Region

#Region " Children "

	''' <summary>
	''' NonSerialized and not a DataMember, so this map is not written out. After the object is read
	''' back the field is Nothing, and the map is rebuilt on the next access to Children.
	''' </summary>
	<NonSerialized> Private m_Children As Children(Of ClaimCluePPropertyData)

	Public Overrides ReadOnly Property Children As Children
		Get
			If m_Children Is Nothing Then
				' Built once and cached. It is seeded with MyBase.Children, so entries registered
				' by InsObject remain alongside the seven added here.
				m_Children = New Children(Of ClaimCluePPropertyData)(MyBase.Children)
				' Each entry pairs a name with a getter and a setter that go through the public
				' properties. Reading an entry therefore triggers the lazy creation above, and
				' writing one goes through SetFieldValue.
				m_Children.Add(Of ClaimControl)("ClaimControl", Function(x) x.ClaimControl, Sub(x, y) x.ClaimControl = y)
				m_Children.Add(Of Diamond.Common.Objects.Claims.Claimant.Claimant)("Claimant", Function(x) x.Claimant, Sub(x, y) x.Claimant = y)
				m_Children.Add(Of ClaimTransaction)("ClaimTransaction", Function(x) x.ClaimTransaction, Sub(x, y) x.ClaimTransaction = y)
				m_Children.Add(Of InsCollection(Of Policyholders))("Policyholders", Function(x) x.Policyholders, Sub(x, y) x.Policyholders = y)
				m_Children.Add(Of ChoicePointAddress)("PrimaryResidence", Function(x) x.PrimaryResidence, Sub(x, y) x.PrimaryResidence = y)
				m_Children.Add(Of ChoicePointAddress)("RiskAddress", Function(x) x.RiskAddress, Sub(x, y) x.RiskAddress = y)
				m_Children.Add(Of InsCollection(Of GetMortgageInfo))("Mortgagee", Function(x) x.Mortgagee, Sub(x, y) x.Mortgagee = y)
			End If
			Return m_Children
		End Get
	End Property

#End Region

#Region " Serialization "

	''' <summary>
	''' Runs before the instance is written. Blank strings and empty dates become Nothing here, so
	''' EmitDefaultValue:=False omits them from the output. Child objects and integers are not
	''' touched.
	''' </summary>
	<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		' IsNullOrWhiteSpace also matches whitespace-only text, so a value of "  " becomes Nothing
		' here. OnSerialized then sets it to String.Empty, and the original spaces are not
		' restored.
		If String.IsNullOrWhiteSpace(m_AmBestNumber) Then m_AmBestNumber = Nothing
		If String.IsNullOrWhiteSpace(m_SourceID) Then m_SourceID = Nothing
		If String.IsNullOrWhiteSpace(m_CustomerName) Then m_CustomerName = Nothing
		If String.IsNullOrWhiteSpace(m_CauseOfLoss) Then m_CauseOfLoss = Nothing
		If String.IsNullOrWhiteSpace(m_ClueCode) Then m_ClueCode = Nothing
		If String.IsNullOrWhiteSpace(m_ClueDisposition) Then m_ClueDisposition = Nothing
		If String.IsNullOrWhiteSpace(m_CoverageDescription) Then m_CoverageDescription = Nothing
		If String.IsNullOrWhiteSpace(m_CoverageCode) Then m_CoverageCode = Nothing
		If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
		If String.IsNullOrWhiteSpace(m_DLState) Then m_DLState = Nothing
		If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		If String.IsNullOrWhiteSpace(m_FeatureStatus) Then m_FeatureStatus = Nothing
		If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
		If String.IsNullOrWhiteSpace(m_LossLocation) Then m_LossLocation = Nothing
		If String.IsNullOrWhiteSpace(m_SubExposureDescription) Then m_SubExposureDescription = Nothing
		' IsEmpty and SetToNothing are called on the date fields directly, with no Nothing check
		' before them.
		If m_BeginDate.IsEmpty Then m_BeginDate.SetToNothing()
		If m_EndDate.IsEmpty Then m_EndDate.SetToNothing()
		If m_ClueDate.IsEmpty Then m_ClueDate.SetToNothing()
	End Sub

	''' <summary>
	''' Runs after writing on the same in-memory instance. It reverses the Nothing values set in
	''' OnSerializingMethod, so the live object again holds String.Empty and empty dates.
	''' </summary>
	<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		If m_AmBestNumber Is Nothing Then m_AmBestNumber = String.Empty
		' SourceID and CustomerName were Nothing from construction, so after a serialization they
		' become String.Empty even though they were never set.
		If m_SourceID Is Nothing Then m_SourceID = String.Empty
		If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
		If m_CauseOfLoss Is Nothing Then m_CauseOfLoss = String.Empty
		If m_ClueCode Is Nothing Then m_ClueCode = String.Empty
		If m_ClueDisposition Is Nothing Then m_ClueDisposition = String.Empty
		If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
		If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
		If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
		If m_DLState Is Nothing Then m_DLState = String.Empty
		If m_Description Is Nothing Then m_Description = String.Empty
		If m_FeatureStatus Is Nothing Then m_FeatureStatus = String.Empty
		If m_LobName Is Nothing Then m_LobName = String.Empty
		If m_LossLocation Is Nothing Then m_LossLocation = String.Empty
		If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
		If m_BeginDate.IsNothing Then m_BeginDate.SetToEmpty()
		If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
		If m_ClueDate.IsNothing Then m_ClueDate.SetToEmpty()
	End Sub

	''' <summary>
	''' Deserialization does not run field initializers, so any string omitted from the input would
	''' otherwise stay Nothing. This pass gives every listed string String.Empty and every listed
	''' date its empty state, matching OnSerializedMethod.
	''' </summary>
	<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		If m_AmBestNumber Is Nothing Then m_AmBestNumber = String.Empty
		If m_SourceID Is Nothing Then m_SourceID = String.Empty
		If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
		If m_CauseOfLoss Is Nothing Then m_CauseOfLoss = String.Empty
		If m_ClueCode Is Nothing Then m_ClueCode = String.Empty
		If m_ClueDisposition Is Nothing Then m_ClueDisposition = String.Empty
		If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
		If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
		If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
		If m_DLState Is Nothing Then m_DLState = String.Empty
		If m_Description Is Nothing Then m_Description = String.Empty
		If m_FeatureStatus Is Nothing Then m_FeatureStatus = String.Empty
		If m_LobName Is Nothing Then m_LobName = String.Empty
		If m_LossLocation Is Nothing Then m_LossLocation = String.Empty
		If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
		' A date written as Nothing, and so omitted, comes back with IsNothing true and is set to
		' empty. It round-trips the same way as in OnSerializedMethod.
		If m_BeginDate.IsNothing Then m_BeginDate.SetToEmpty()
		If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
		If m_ClueDate.IsNothing Then m_ClueDate.SetToEmpty()
	End Sub

#End Region

End Class
End Namespace
