' Defines two data-contract objects for validation results: ValidationItem holds one message with
' its severity, screen and rule ids, and ValidationLevel carries a unit number, a level GUID
' string and a category id. Each ValidationItem keeps its levels in an InsCollection, and its
' Children property exposes that collection and its ValidatedObjectKeys as child objects. Every
' property setter sends the new value through the inherited SetFieldValue instead of writing the
' backing field. Both classes use serialization callbacks so that a blank string field is written
' as absent and reads back as String.Empty rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
	''' <summary>
	'''     Implementation of a ValidationLevel Item
	''' </summary>
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "ValidationLogLevel", "validationloglevel_id", New String() {"validationloglevel_id"})>
	Public Class ValidationLevel
		Inherits InsObject

		''' <summary>
		''' Leaves every field at its default, so the ids are 0 and LevelGuid is Nothing until set
		''' or deserialized.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Assigns through the properties, so each value passes through SetFieldValue; the other
		''' ids stay 0.
		''' </summary>
		Public Sub New(num As Integer, validationguid As String, category As Integer)
			UnitNum = num
			LevelGuid = validationguid
			ValidationCategoryType = category
		End Sub

#Region "Properties"

		''' <summary>
		''' Each backing field pairs a DataField column name with a DataMember contract name, and
		''' this one uses the same validationlog_id column name as ValidationItem's key. With
		''' EmitDefaultValue set to False, a field still at 0 or Nothing is left out of the output
		''' and keeps that default when read.
		''' </summary>
		<DataField("validationlog_id")>
		<DataMember(Name:="ValidationLogId", EmitDefaultValue:=False)>
		Private m_ValidationLogId As Integer

		''' <summary>
		''' Serialized under the contract name LevelId, not LevelsUnderRiskID, so payloads must use
		''' that name.
		''' </summary>
		<DataField("levels_under_risk")>
		<DataMember(Name:="LevelId", EmitDefaultValue:=False)>
		Private m_LevelsUnderRiskID As Integer

		<DataField("validationloglevel_id")>
		<DataMember(Name:="ValidationLogLevelId", EmitDefaultValue:=False)>
		Private m_ValidationLogLevelId As Integer

		<DataField("unit_num")>
		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
		Protected m_UnitNum As Integer

		<DataField("detailstatuscode_id")>
		<DataMember(Name:="DetailStatusCodeID", EmitDefaultValue:=False)>
		Protected m_DetailStatusCodeID As Integer

		<DataField("levelguid")>
		<DataMember(Name:="LevelGuid", EmitDefaultValue:=False)>
		Protected m_LevelGuid As String

		<DataField("validationcategorytype_id")>
		<DataMember(Name:="ValidationCategoryType", EmitDefaultValue:=False)>
		Protected m_ValidationCategoryType As Integer

		Public Property ValidationLogId As Integer
			Get
				Return m_ValidationLogId
			End Get
			Set(value As Integer)
				' Each setter hands the field, the new value and the property name to the
				' inherited SetFieldValue rather than assigning directly.
				SetFieldValue(m_ValidationLogId, value, "ValidationLogId", True)
			End Set
		End Property

		Public Property LevelsUnderRiskID As Integer
			Get
				Return m_LevelsUnderRiskID
			End Get
			Set(value As Integer)
				SetFieldValue(m_LevelsUnderRiskID, value, "LevelsUnderRiskID", True)
			End Set
		End Property

		''' <summary>
		''' Holds the key column named in this class's DataTable attribute.
		''' </summary>
		Public Property ValidationLogLevelId As Integer
			Get
				Return m_ValidationLogLevelId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ValidationLogLevelId, value, "ValidationLogLevelId", True)
			End Set
		End Property

		Public Property UnitNum As Integer
			Get
				Return m_unitNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_unitNum, value, "UnitNum", True)
			End Set
		End Property

		Public Property DetailStatusCodeID As Integer
			Get
				Return m_detailStatusCodeID
			End Get
			Set(value As Integer)
				SetFieldValue(m_detailStatusCodeID, value, "DetailStatusCodeID", True)
			End Set
		End Property

		Public Property LevelGuid As String
			Get
				Return m_levelGuid
			End Get
			Set(value As String)
				SetFieldValue(m_levelGuid, value, "LevelGuid", True)
			End Set
		End Property

		Public Property ValidationCategoryType As Integer
			Get
				Return m_validationCategoryType
			End Get
			Set(value As Integer)
				SetFieldValue(m_validationCategoryType, value, "ValidationCategoryType", True)
			End Set
		End Property

#End Region

#Region "Serialization Events"
		''' <summary>
		''' Runs just before writing: an empty or whitespace LevelGuid becomes Nothing, so with
		''' EmitDefaultValue False it is omitted.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'replace empty string m_levelGuid with null incase it has not been set
			If String.IsNullOrWhiteSpace(m_levelGuid) Then
				m_levelGuid = Nothing
			End If
		End Sub

		''' <summary>
		''' Undoes the Nothing set by OnSerializingMethod; a value of "  " therefore ends up as
		''' String.Empty, not its original whitespace.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'set m_levelGuid back to String.Empty if it is null
			If m_levelGuid Is Nothing Then
				m_levelGuid = String.Empty
			End If
		End Sub


		''' <summary>
		''' A payload without LevelGuid leaves the field Nothing; this sets String.Empty so the
		''' property is not Nothing straight after reading.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'set m_levelGuid back to String.Empty if it is null
			If m_levelGuid Is Nothing Then
				m_levelGuid = String.Empty
			End If
		End Sub
#End Region

	End Class

	''' <summary>
	'''     Implementation of a ValidationLog Item
	''' </summary>
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "ValidationLog", "validationlog_id", New String() {"validationlog_id"})>
	Partial Public Class ValidationItem
		Inherits InsPolicyObject

		''' <summary>
		'''     Default Constructor
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' The same severity argument fills both ValidationSeverityType, as its Integer value, and
		''' ItemType. validationLevels must not be Nothing, since MakeCopy is called on it, and the
		''' DirectCast throws if MakeCopy returns anything other than an InsCollection(Of
		''' ValidationLevel).
		''' </summary>
		Public Sub New(validationSeverityType As ValidationItemType, message As String, validationScreenType As Integer, validationLevels As InsCollection(Of ValidationLevel), customerValidation As Integer, baseValidation As Integer)
			Me.ValidationSeverityType = validationSeverityType
			ItemType = validationSeverityType
			Me.Message = message
			ValidationScreenTypeId = validationScreenType
			ValidationLevel = DirectCast(validationLevels.MakeCopy(), InsCollection(Of ValidationLevel))
			CustomerValidationID = customerValidation
			BaseValidationID = baseValidation
		End Sub

		''' <summary>
		'''     Constructor - Needed for acquire objects
		''' </summary>
		''' <param name="validationSeverityType">Type of Validation Log Entry</param>
		''' <param name="message">Validation Message</param>
		Public Sub New(validationSeverityType As ValidationItemType, message As String)
			ItemType = validationSeverityType
			Me.ValidationSeverityType = validationSeverityType
			Me.Message = message
		End Sub

		''' <summary>
		'''     Constructor - Used when adding a validation to a policy object
		'''     and need to store the keys of the object that was validated
		''' </summary>
		''' <param name="validationSeverityType">Type of Validation Log Entry</param>
		''' <param name="message">Validation Message</param>
		''' <param name="validatedObjectKeys">Object Keys of object that was created and validated</param>
		Public Sub New(validationSeverityType As ValidationItemType,
			message As String,
			validatedObjectKeys As InsObjectKeys)
			' Chains to the two-argument constructor first, so severity, item type and message are
			' set before the keys.
			Me.New(validationSeverityType, message)
			Me.ValidatedObjectKeys = validatedObjectKeys
		End Sub

#Region "Properties"

		''' <summary>Holds if the validation has already been displayed to the user</summary>
		Protected m_HasBeenDisplayed As Boolean

		''' <summary>Determines if the validation has already been displayed to the user</summary>
		Public Property HasBeenDisplayed As Boolean
			Get
				Return m_HasBeenDisplayed
			End Get
			Set(value As Boolean)
				' m_HasBeenDisplayed carries neither DataField nor DataMember, so the data
				' contract serializer does not write this flag.
				SetFieldValue(m_HasBeenDisplayed, value, "HasBeenDisplayed", True)
			End Set
		End Property

		''' <summary>
		''' Has a DataMember but no DataField, so the levels travel with the item in the contract
		''' without a column of their own here; Children also exposes them.
		''' </summary>
		<DataMember(Name:="ValidationLevel", EmitDefaultValue:=False)>
		Protected m_ValidationLevel As InsCollection(Of ValidationLevel)

		Public Property ValidationLevel As InsCollection(Of ValidationLevel)
			Get
				Return m_ValidationLevel
			End Get
			Set(value As InsCollection(Of ValidationLevel))
				' Unlike the other setters, this one passes False as the last SetFieldValue
				' argument.
				SetFieldValue(m_ValidationLevel, value, "ValidationLevel", False)
			End Set
		End Property

		<DataField("detailstatuscode_id")>
		<DataMember(Name:="DetailStatusCodeID", EmitDefaultValue:=False)>
		Protected m_DetailStatusCodeID As Integer

		Public Property DetailStatusCodeID As Integer
			Get
				Return m_DetailStatusCodeID
			End Get
			Set(value As Integer)
				SetFieldValue(m_DetailStatusCodeID, value, "DetailStatusCodeID", True)
			End Set
		End Property

		<DataField("customervalidationtype_id")>
		<DataMember(Name:="CustomerValidationID", EmitDefaultValue:=False)>
		Protected m_CustomerValidationID As Integer

		Public Property CustomerValidationID As Integer
			Get
				Return m_CustomerValidationID
			End Get
			Set(value As Integer)
				SetFieldValue(m_CustomerValidationID, value, "CustomerValidationID", True)
			End Set
		End Property

		<DataField("basevalidationtype_id")>
		<DataMember(Name:="BaseValidationID", EmitDefaultValue:=False)>
		Protected m_BaseValidationID As Integer

		Public Property BaseValidationID As Integer
			Get
				Return m_BaseValidationID
			End Get
			Set(value As Integer)
				SetFieldValue(m_BaseValidationID, value, "BaseValidationID", True)
			End Set
		End Property

		<DataField("validationscreentype_id")>
		<DataMember(Name:="ValidationScreenTypeID", EmitDefaultValue:=False)>
		Protected m_ValidationScreenTypeId As Integer

		Public Property ValidationScreenTypeId As Integer
			Get
				Return m_ValidationScreenTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ValidationScreenTypeId, value, "ValidationScreenTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Stored as Integer while ItemType holds the enum; the constructors set both from one
		''' argument, but assigning one later does not change the other.
		''' </summary>
		<DataField("validationseveritytype_id")>
		<DataMember(Name:="ValidationSeverityType", EmitDefaultValue:=False)>
		Private m_ValidationSeverityType As Integer

		Public Property ValidationSeverityType As Integer
			Get
				Return m_ValidationSeverityType
			End Get
			Set(value As Integer)
				SetFieldValue(m_ValidationSeverityType, value, "ValidationSeverityType", True)
			End Set
		End Property

		''' <summary>
		''' Contract-only member with no DataField; ToString reads it to choose the severity label.
		''' </summary>
		<DataMember(Name:="ItemType", EmitDefaultValue:=False)>
		Private m_ItemType As ValidationItemType

		Public Property ItemType As ValidationItemType
			Get
				Return m_ItemType
			End Get
			Set(value As ValidationItemType)
				SetFieldValue(m_ItemType, value, "ItemType", True)
			End Set
		End Property

		''' <summary>
		''' Contract-only member, set by the three-argument constructor and registered as a child in
		''' Children.
		''' </summary>
		<DataMember(Name:="ValidatedObjectKeys", EmitDefaultValue:=False)>
		Private m_ValidatedObjectKeys As InsObjectKeys

		Public Property ValidatedObjectKeys As InsObjectKeys
			Get
				Return m_ValidatedObjectKeys
			End Get
			Set(value As InsObjectKeys)
				SetFieldValue(m_ValidatedObjectKeys, value, "ValidatedObjectKeys", True)
			End Set
		End Property

		<DataField("validationlog_id")>
		<DataMember(Name:="ValidationLogId", EmitDefaultValue:=False)>
		Private m_ValidationLogId As Integer

		Public Property ValidationLogId As Integer
			Get
				Return m_ValidationLogId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ValidationLogId, value, "ValidationLogId", True)
			End Set
		End Property

		<DataField("message")>
		<DataMember(Name:="Message", EmitDefaultValue:=False)>
		Private m_Message As String

		Public Property Message As String
			Get
				Return m_Message
			End Get
			Set(value As String)
				SetFieldValue(m_Message, value, "Message", True)
			End Set
		End Property

		''' <summary>
		''' Contract-only member with no DataField; nothing in this class assigns it, so it stays 0
		''' and is omitted when written unless a caller sets it.
		''' </summary>
		<DataMember(Name:="ValidationDisplayPriority", EmitDefaultValue:=False)>
		Private m_ValidationDisplayPriority As Integer

		Public Property ValidationDisplayPriority As Integer
			Get
				Return m_ValidationDisplayPriority
			End Get
			Set(value As Integer)
				SetFieldValue(m_ValidationDisplayPriority, value, "ValidationDisplayPriority", True)
			End Set
		End Property

#End Region

		''' <summary>
		'''     Display for the Debugger
		''' </summary>
		Public Overrides Function ToString() As String
			' Produces "Message, Label": Message "Zip required" with ItemType ValidationWarning
			' gives "Zip required, Warning". An ItemType outside the five listed cases leaves the
			' label empty, giving "Zip required, ".
			Dim y As String = String.Empty
			Select Case ItemType
				Case ValidationItemType.None
					y = "None"
					Exit Select
				Case ValidationItemType.ValidationError
					y = "Error"
					Exit Select
				Case ValidationItemType.ValidationOther
					y = "Other"
					Exit Select
				Case ValidationItemType.ValidationTransfer
					y = "Transfer"
					Exit Select
				Case ValidationItemType.ValidationWarning
					y = "Warning"
					Exit Select
			End Select
			Return $"{Message}, {y}"
		End Function

		'Childern
		<NonSerialized> Private m_Children As Children(Of ValidationItem)
		Public Overrides ReadOnly Property Children As Children
			Get
				' Built once per instance: it wraps the base class children, then registers
				' ValidationLevel and ValidatedObjectKeys under their property names, each with a
				' getter and setter lambda so callers can read or replace them.
				If m_Children Is Nothing Then
					m_Children = New Children(Of ValidationItem)(MyBase.Children)
					m_Children.Add(Of InsCollection(Of ValidationLevel))(NameOf(ValidationLevel), Function(x) x.ValidationLevel, Sub(x, y) x.ValidationLevel = y)
					m_Children.Add(Of InsObjectKeys)(NameOf(ValidatedObjectKeys), Function(x) x.ValidatedObjectKeys, Sub(x, y) x.ValidatedObjectKeys = y)
				End If
				Return m_Children
			End Get
		End Property

#Region "Serialization Events"
		''' <summary>
		''' A blank or whitespace Message becomes Nothing before writing, so with EmitDefaultValue
		''' False it is left out.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'replace empty string nmessage with null incase it has not been set
			If String.IsNullOrWhiteSpace(m_message) Then
				m_message = Nothing
			End If
		End Sub

		''' <summary>
		''' Restores Message after writing; a whitespace-only message such as " " comes back as
		''' String.Empty, not its original text.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'set m_message back to String.Empty if it is null
			If m_message Is Nothing Then
				m_message = String.Empty
			End If
		End Sub

		''' <summary>
		''' A payload with no Message leaves the field Nothing; this sets String.Empty so Message is
		''' not Nothing straight after reading.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'set m_message back to String.Empty if it is null
			If m_message Is Nothing Then
				m_message = String.Empty
			End If
		End Sub

#End Region
	End Class
End Namespace
