' Describes a comparison between two policy images as a tree. A PolicyImageCompareObject holds its
' names, its coverage and modifier ids, its child compare objects, its compared fields
' (PolicyImageCompareField, each with previous and current values) and its primary key fields.
' PolicyImageCompareConfigExcludeValue and PolicyImageCompareConfigValidObjectPath separately
' carry configuration data keyed by an object path. Every class inherits InsObject, writes scalar
' properties through the inherited SetFieldValue, and assigns collections and lists directly. All
' four classes share one serialization scheme. Before serializing, the strings each class lists
' that are blank are set to Nothing, so EmitDefaultValue:=False leaves them out. After serializing
' or deserializing, those strings are set back to String.Empty, so the live object does not hold
' Nothing in them.
Imports System.Runtime.Serialization

Namespace Objects.Transactions

	''' <summary>
	''' Represents a PolicyImageCompareConfig from the DataModel
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Partial Public Class PolicyImageCompareObject : Inherits InsObject

		''' <summary>
		''' Only the exclude-id list is created here; the three child collections start as Nothing
		''' and are created lazily by their getters. Data-contract deserialization does not run this
		''' constructor, so a deserialized instance whose stream lacked the member has Nothing in
		''' this list.
		''' </summary>
		Public Sub New()
			m_ExcludePolicyImageCompareConfigIds = New List(Of Integer)
		End Sub

#Region "Properties"

		Public Property Status() As Integer
			Get
				Return m_Status
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_Status, value, "Status")
			End Set
		End Property
		<DataMember(Name:="Status", EmitDefaultValue:=False)> _
		Protected m_Status As Integer

		''' <summary>
		''' The three name strings each default to String.Empty, and the callbacks below keep them
		''' from being Nothing outside the serialization step itself.
		''' </summary>
		Public Property Name() As String
			Get
				Return m_Name
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Name, value, "Name")
			End Set
		End Property
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As String = String.Empty

		Public Property FullName() As String
			Get
				Return m_FullName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_FullName, value, "FullName")
			End Set
		End Property
		<DataMember(Name:="FullName", EmitDefaultValue:=False)> _
		Protected m_FullName As String = String.Empty

		Public Property FriendlyName() As String
			Get
				Return m_FriendlyName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_FriendlyName, value, "FriendlyName")
			End Set
		End Property
		<DataMember(Name:="FriendlyName", EmitDefaultValue:=False)> _
		Protected m_FriendlyName As String = String.Empty

		''' <summary>
		''' The coverage and modifier ids are plain integers; a 0 in any of them is omitted from
		''' serialized output and reads back as 0.
		''' </summary>
		Public Property CoverageCodeId() As Integer
			Get
				Return m_CoverageCodeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CoverageCodeId, value, "CoverageCodeId")
			End Set
		End Property
		<DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
		Protected m_CoverageCodeId As Integer

		Public Property ModifierTypeId() As Integer
			Get
				Return m_ModifierTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ModifierTypeId, value, "ModifierTypeId")
			End Set
		End Property
		<DataMember(Name:="ModifierTypeId", EmitDefaultValue:=False)> _
		Protected m_ModifierTypeId As Integer

		Public Property ParentModifierTypeId() As Integer
			Get
				Return m_ParentModifierTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ParentModifierTypeId, value, "ParentModifierTypeId")
			End Set
		End Property
		<DataMember(Name:="ParentModifierTypeId", EmitDefaultValue:=False)> _
		Protected m_ParentModifierTypeId As Integer

		Public Property ModifierGroupId() As Integer
			Get
				Return m_ModifierGroupId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ModifierGroupId, value, "ModifierGroupId")
			End Set
		End Property
		<DataMember(Name:="ModifierGroupId", EmitDefaultValue:=False)> _
		Protected m_ModifierGroupId As Integer

		Public Property ModifierLevelId() As Integer
			Get
				Return m_ModifierLevelId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ModifierLevelId, value, "ModifierLevelId")
			End Set
		End Property
		<DataMember(Name:="ModifierLevelId", EmitDefaultValue:=False)> _
		Protected m_ModifierLevelId As Integer

		''' <summary>
		''' Creates an empty collection on first read, so this getter never returns Nothing, even
		''' after the setter was given Nothing. Each child is itself a PolicyImageCompareObject,
		''' which is what makes the result a tree. Reading this property before serialization
		''' changes the field from Nothing to an empty collection, which is then written out instead
		''' of omitted.
		''' </summary>
		Public Overloads Property PolicyImageCompareObjects() As InsCollection(Of PolicyImageCompareObject)
			Get
				If m_PolicyImageCompareObjects Is Nothing Then m_PolicyImageCompareObjects = New InsCollection(Of PolicyImageCompareObject)
				Return m_PolicyImageCompareObjects
			End Get
			Set(ByVal value As InsCollection(Of PolicyImageCompareObject))
				m_PolicyImageCompareObjects = value
			End Set
		End Property

		''' <summary>
		''' Uses the same lazy creation as the child objects and holds this object's compared
		''' fields, each carrying its previous and current value.
		''' </summary>
		Public Overloads Property PolicyImageCompareFields() As InsCollection(Of PolicyImageCompareField)
			Get
				If m_PolicyImageCompareFields Is Nothing Then m_PolicyImageCompareFields = New InsCollection(Of PolicyImageCompareField)
				Return m_PolicyImageCompareFields
			End Get
			Set(ByVal value As InsCollection(Of PolicyImageCompareField))
				m_PolicyImageCompareFields = value
			End Set
		End Property

		''' <summary>
		''' Uses the same lazy creation and holds name/value pairs of type
		''' PolicyImageComparePrimaryKeyField.
		''' </summary>
		Public Overloads Property PolicyImageComparePrimaryKeyFields() As InsCollection(Of PolicyImageComparePrimaryKeyField)
			Get
				If m_PolicyImageComparePrimaryKeyFields Is Nothing Then m_PolicyImageComparePrimaryKeyFields = New InsCollection(Of PolicyImageComparePrimaryKeyField)
				Return m_PolicyImageComparePrimaryKeyFields
			End Get
			Set(ByVal value As InsCollection(Of PolicyImageComparePrimaryKeyField))
				m_PolicyImageComparePrimaryKeyFields = value
			End Set
		End Property

		''' <summary>
		''' For internal use only
		''' </summary>
		Public Property ExcludePolicyImageCompareConfigIds() As List(Of Integer)
			Get
				Return m_ExcludePolicyImageCompareConfigIds
			End Get
			Set(ByVal value As List(Of Integer))
				m_ExcludePolicyImageCompareConfigIds = value
			End Set
		End Property
		<DataMember(Name:="ExcludePolicyImageCompareConfigIds", EmitDefaultValue:=False)> _
		Protected m_ExcludePolicyImageCompareConfigIds As List(Of Integer)

		''' <summary>
		''' For internal use only
		''' </summary>
		Public Property ChildrenHaveExcludePolicyImageCompareConfigIds() As Boolean
			Get
				Return m_ChildrenHaveExcludePolicyImageCompareConfigIds
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_ChildrenHaveExcludePolicyImageCompareConfigIds, value, "ChildrenHaveExcludePolicyImageCompareConfigIds")
			End Set
		End Property
		<DataMember(Name:="ChildrenHaveExcludePolicyImageCompareConfigIds", EmitDefaultValue:=False)> _
		Protected m_ChildrenHaveExcludePolicyImageCompareConfigIds As Boolean

		''' <summary>
		''' For internal use only
		''' </summary>
		Public Property IsCollection() As Boolean
			Get
				Return m_IsCollection
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_IsCollection, value, "IsCollection")
			End Set
		End Property
		<DataMember(Name:="IsCollection", EmitDefaultValue:=False)> _
		Protected m_IsCollection As Boolean
		''' <summary>
		''' The three collection fields are declared apart from their properties. With
		''' EmitDefaultValue:=False, a collection that is still Nothing is left out of the output,
		''' while an empty one is written.
		''' </summary>
		<DataMember(Name:="PolicyImageCompareFields", EmitDefaultValue:=False)>
		Private m_PolicyImageCompareFields As InsCollection(Of PolicyImageCompareField)
		<DataMember(Name:="PolicyImageCompareObjects", EmitDefaultValue:=False)>
		Private m_PolicyImageCompareObjects As InsCollection(Of PolicyImageCompareObject)
		<DataMember(Name:="PolicyImageComparePrimaryKeyFields", EmitDefaultValue:=False)>
		Private m_PolicyImageComparePrimaryKeyFields As InsCollection(Of PolicyImageComparePrimaryKeyField)

#End Region

#Region " Serialize/Deserialize "

		''' <summary>
		''' Called just before the object is serialized at runtime.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Blank or whitespace-only strings are turned into Nothing so that
			' EmitDefaultValue:=False omits them; for example, a FullName of three spaces is not
			' written at all.
			If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
			If String.IsNullOrWhiteSpace(m_FullName) Then m_FullName = Nothing
			If String.IsNullOrWhiteSpace(m_FriendlyName) Then m_FriendlyName = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Once serialization finishes, String.Empty is restored on the in-memory object, so
			' callers never see the Nothing set above. A whitespace-only value such as three
			' spaces therefore comes back as String.Empty, not as the original spaces.
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_FullName Is Nothing Then m_FullName = String.Empty
			If m_FriendlyName Is Nothing Then m_FriendlyName = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Omitted members arrive as Nothing because field initializers do not run during
			' deserialization; this replaces them with String.Empty so the received object matches
			' a newly constructed one.
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_FullName Is Nothing Then m_FullName = String.Empty
			If m_FriendlyName Is Nothing Then m_FriendlyName = String.Empty
		End Sub

#End Region

	End Class

	''' <summary>
	''' Represents a PolicyImageCompareField from the DataModel
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyImageCompareField : Inherits InsObject

		''' <summary>
		''' The string defaults come from field initializers, which is why OnDeserializedMethod
		''' repeats them for deserialized instances.
		''' </summary>
		Public Sub New()

		End Sub

#Region "Properties"

		''' <summary>
		''' Previous and current values are kept both as strings and as integer ids, so a change can
		''' be recorded in either form or in both; an id of 0 is omitted from serialized output.
		''' </summary>
		Public Property PreviousValue() As String
			Get
				Return m_PreviousValue
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_PreviousValue, value, "PreviousValue")
			End Set
		End Property
		<DataMember(Name:="PreviousValue", EmitDefaultValue:=False)> _
		Protected m_PreviousValue As String = String.Empty

		Public Property CurrentValue() As String
			Get
				Return m_CurrentValue
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_CurrentValue, value, "CurrentValue")
			End Set
		End Property
		<DataMember(Name:="CurrentValue", EmitDefaultValue:=False)> _
		Protected m_CurrentValue As String = String.Empty

		Public Property PreviousIdValue() As Integer
			Get
				Return m_PreviousIdValue
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_PreviousIdValue, value, "PreviousIdValue")
			End Set
		End Property
		<DataMember(Name:="PreviousIdValue", EmitDefaultValue:=False)> _
		Protected m_PreviousIdValue As Integer

		Public Property CurrentIdValue() As Integer
			Get
				Return m_CurrentIdValue
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CurrentIdValue, value, "CurrentIdValue")
			End Set
		End Property
		<DataMember(Name:="CurrentIdValue", EmitDefaultValue:=False)> _
		Protected m_CurrentIdValue As Integer

		Public Property Name() As String
			Get
				Return m_Name
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Name, value, "Name")
			End Set
		End Property
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As String = String.Empty

		Public Property FriendlyName() As String
			Get
				Return m_FriendlyName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_FriendlyName, value, "FriendlyName")
			End Set
		End Property
		<DataMember(Name:="FriendlyName", EmitDefaultValue:=False)> _
		Protected m_FriendlyName As String = String.Empty

		Public Property ChangeDescription() As String
			Get
				Return m_ChangeDescription
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_ChangeDescription, value, "ChangeDescription")
			End Set
		End Property
		<DataMember(Name:="ChangeDescription", EmitDefaultValue:=False)> _
		Protected m_ChangeDescription As String = String.Empty

		''' <summary>
		''' The DataModelFieldId on the PolicyImageCompareConfig record for this objects field.
		''' </summary>
		Public Property DataModelFieldId() As Integer
			Get
				Return m_DataModelFieldId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_DataModelFieldId, value, "DataModelFieldId")
			End Set
		End Property
		<DataMember(Name:="DataModelFieldId", EmitDefaultValue:=False)> _
		Protected m_DataModelFieldId As Integer

		''' <summary>
		''' The DataType on the PolicyImageCompareConfig record for this objects field.
		''' </summary>
		Public Property DataType() As String
			Get
				Return m_DataType
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_DataType, value, "DataType")
			End Set
		End Property
		''' <summary>
		''' Unlike the other strings in this class, this field has no String.Empty initializer and
		''' the serialization callbacks do not touch it, so it can be Nothing both before and after
		''' a round trip.
		''' </summary>
		<DataMember(Name:="DataType", EmitDefaultValue:=False)> _
		Protected m_DataType As String

#End Region

#Region " Serialize/Deserialize "

		''' <summary>
		''' Called just before the object is serialized at runtime.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Applies the same blank-to-Nothing step as PolicyImageCompareObject to the five
			' strings that default to String.Empty; DataType is not included.
			If String.IsNullOrWhiteSpace(m_PreviousValue) Then m_PreviousValue = Nothing
			If String.IsNullOrWhiteSpace(m_CurrentValue) Then m_CurrentValue = Nothing
			If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
			If String.IsNullOrWhiteSpace(m_FriendlyName) Then m_FriendlyName = Nothing
			If String.IsNullOrWhiteSpace(m_ChangeDescription) Then m_ChangeDescription = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Puts String.Empty back on the sender's object for each field cleared above.
			If m_PreviousValue Is Nothing Then m_PreviousValue = String.Empty
			If m_CurrentValue Is Nothing Then m_CurrentValue = String.Empty
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_FriendlyName Is Nothing Then m_FriendlyName = String.Empty
			If m_ChangeDescription Is Nothing Then m_ChangeDescription = String.Empty
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Fills the same five strings on the receiving side, since an omitted member is
			' deserialized as Nothing.
			If m_PreviousValue Is Nothing Then m_PreviousValue = String.Empty
			If m_CurrentValue Is Nothing Then m_CurrentValue = String.Empty
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_FriendlyName Is Nothing Then m_FriendlyName = String.Empty
			If m_ChangeDescription Is Nothing Then m_ChangeDescription = String.Empty
		End Sub

#End Region

	End Class

	''' <summary>
	''' Represents a PolicyImageComparePrimaryKeyField from the DataModel
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyImageComparePrimaryKeyField : Inherits InsObject

		Public Sub New()

		End Sub

#Region "Properties"

		''' <summary>
		''' A single name/value pair. Both strings default to String.Empty, and, as elsewhere, a
		''' blank one is left out of the serialized output and restored as String.Empty.
		''' </summary>
		Public Property Value() As String
			Get
				Return m_Value
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Value, value, "Value")
			End Set
		End Property
		<DataMember(Name:="Value", EmitDefaultValue:=False)> _
		Protected m_Value As String = String.Empty

		Public Property Name() As String
			Get
				Return m_Name
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Name, value, "Name")
			End Set
		End Property
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As String = String.Empty

#End Region

#Region " Serialize/Deserialize "

		''' <summary>
		''' Called just before the object is serialized at runtime.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Value and Name go through the same blank-to-Nothing step before serialization and
			' the reverse step afterwards.
			If String.IsNullOrWhiteSpace(m_Value) Then m_Value = Nothing
			If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Value Is Nothing Then m_Value = String.Empty
			If m_Name Is Nothing Then m_Name = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' After this runs, both strings on the receiving side are non-Nothing.
			If m_Value Is Nothing Then m_Value = String.Empty
			If m_Name Is Nothing Then m_Name = String.Empty
		End Sub

#End Region

	End Class

	''' <summary>
	''' Holds a value with its name, a list of config ids, looked-up context (data model field id,
	''' object path, collection flag) and a Valid flag. Like the compare classes, it has no logic
	''' beyond property storage and the string callbacks.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class PolicyImageCompareConfigExcludeValue : Inherits InsObject

		Public Sub New()
			' The id list is created here, but its getter and setter do not replace Nothing, and
			' this constructor does not run for a deserialized instance.
			m_PolicyImageCompareConfigIds = New List(Of Integer)
		End Sub

#Region " Properties "

		Public Overloads Property Value() As String
			Get
				Return m_Value
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Value, value, "Value")
			End Set
		End Property
		<DataMember(Name:="Value", EmitDefaultValue:=False)> _
		Protected m_Value As String = String.Empty

		Public Overloads Property Name() As String
			Get
				Return m_Name
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Name, value, "Name")
			End Set
		End Property
		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
		Protected m_Name As String = String.Empty

		Public Property PolicyImageCompareConfigIds() As List(Of Integer)
			Get
				Return m_PolicyImageCompareConfigIds
			End Get
			Set(ByVal value As List(Of Integer))
				m_PolicyImageCompareConfigIds = value
			End Set
		End Property
		<DataMember(Name:="PolicyImageCompareConfigIds", EmitDefaultValue:=False)> _
		Protected m_PolicyImageCompareConfigIds As List(Of Integer)

		''' <summary>
		''' The DataModelFieldId on the PolicyImageCompareConfig record for this PolicyImageCompareConfigExcludeValue.  
		''' This does not need to be set nor saved, they are looked up from the PolicyImageCompareConfig record and
		''' requires a JOIN (due to multiple configs on different data model fields), thus we don't save the DataModerFieldId.
		''' </summary>
		Public Property DataModelFieldId() As Integer
			Get
				Return m_DataModelFieldId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_DataModelFieldId, value, "DataModelFieldId")
			End Set
		End Property
		''' <summary>
		''' Because EmitDefaultValue is False, a DataModelFieldId of 0 is not written, and the
		''' receiver cannot tell it apart from one that was never set.
		''' </summary>
		<DataMember(Name:="DataModelFieldId", EmitDefaultValue:=False)> _
		Protected m_DataModelFieldId As Integer

		''' <summary>
		''' True if the PolicyImageCompareField that this ExcludeValue applies to is in a collection with a configureable ExcludeWhenOtherFieldValueId
		''' (NOT Zero or -1).
		''' </summary>
		Public Property IsInCollection() As Boolean
			Get
				Return m_IsInCollection
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_IsInCollection, value, "IsInCollection")
			End Set
		End Property
		<DataMember(Name:="IsInCollection", EmitDefaultValue:=False)> _
		Protected m_IsInCollection As Boolean

		''' <summary>
		''' The ObjectPath on the PolicyImageCompareConfig record for this PolicyImageCompareConfigExcludeValue.  
		''' This does not need to be set nor saved, they are looked up from the PolicyImageCompareConfig record and
		''' requires a JOIN (due to multiple configs on different data model fields), thus we don't save the ObjectPath.
		''' </summary>
		Public Property ObjectPath() As String
			Get
				Return m_ObjectPath
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_ObjectPath, value, "ObjectPath")
			End Set
		End Property
		<DataMember(Name:="ObjectPath", EmitDefaultValue:=False)> _
		Protected m_ObjectPath As String = String.Empty

		''' <summary>
		''' True if the ObjectPath matches an InsObject in the current system runtime.  
		''' Only set after the Object has been deserialized. 
		''' Will always be false if not deserializing, as the Object Path may not exist 
		''' in the system during serialization (ie: if system settings were set back to previous version.
		''' </summary>
		Public Property Valid() As Boolean
			Get
				Return m_Valid
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_Valid, value, "Valid")
			End Set
		End Property
		''' <summary>
		''' Serialized like any other flag, so a True set on the sender reaches the receiver, while
		''' False is omitted.
		''' </summary>
		<DataMember(Name:="Valid", EmitDefaultValue:=False)> _
		Protected m_Valid As Boolean

#End Region

#Region " Serialize/Deserialize "

		''' <summary>
		''' Called just before the object is serialized at runtime.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' ObjectPath joins Value and Name in the blank-to-Nothing step. The Integer and
			' Boolean members need no such step because EmitDefaultValue already omits their
			' defaults.
			If String.IsNullOrWhiteSpace(m_Value) Then m_Value = Nothing
			If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
			If String.IsNullOrWhiteSpace(m_ObjectPath) Then m_ObjectPath = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Value Is Nothing Then m_Value = String.Empty
			If m_Name Is Nothing Then m_Name = String.Empty
			' Runs on the sender after writing and restores the three strings to String.Empty, so
			' a whitespace-only ObjectPath ends up as String.Empty.
			If m_ObjectPath Is Nothing Then m_ObjectPath = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Leaves the three strings non-Nothing on the receiver; the id list is not restored
			' here and stays Nothing if it was absent from the stream.
			If m_Value Is Nothing Then m_Value = String.Empty
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_ObjectPath Is Nothing Then m_ObjectPath = String.Empty
		End Sub

#End Region

	End Class

	''' <summary>
	''' Pairs an object path with a Valid flag, using the same storage and serialization handling as
	''' the matching members of PolicyImageCompareConfigExcludeValue, without its other members.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class PolicyImageCompareConfigValidObjectPath : Inherits InsObject

		Public Sub New()

		End Sub

#Region " Properties "

		Public Overloads Property ObjectPath() As String
			Get
				Return m_ObjectPath
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_ObjectPath, value, "ObjectPath")
			End Set
		End Property
		<DataMember(Name:="ObjectPath", EmitDefaultValue:=False)> _
		Protected m_ObjectPath As String = String.Empty

		''' <summary>
		''' True if the ObjectPath matches an InsObject in the current system runtime.  
		''' Only set after the Object has been deserialized. 
		''' Will always be false if not deserializing, as the Object Path may not exist 
		''' in the system during serialization (ie: if system settings were set back to previous version.
		''' </summary>
		Public Property Valid() As Boolean
			Get
				Return m_Valid
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_Valid, value, "Valid")
			End Set
		End Property
		<DataMember(Name:="Valid", EmitDefaultValue:=False)>
		Protected m_Valid As Boolean

#End Region

#Region " Serialize/Deserialize "

		''' <summary>
		''' Called just before the object is serialized at runtime.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Only ObjectPath needs the blank-to-Nothing step here, because Valid is a Boolean and
			' False is already omitted.
			If String.IsNullOrWhiteSpace(m_ObjectPath) Then m_ObjectPath = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_ObjectPath Is Nothing Then m_ObjectPath = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Ensures ObjectPath is String.Empty rather than Nothing after deserialization.
			If m_ObjectPath Is Nothing Then m_ObjectPath = String.Empty
		End Sub

#End Region

	End Class

End Namespace
