' Defines serializable data objects for modifier configuration: a container holding six typed
' collections, plus row objects for modifier types, type versions, versions and major perils.
' Every class here derives from InsObject and routes each property write through the base
' SetFieldValue with the property name. Getters for ids and collections create an empty instance
' on first read, so callers never get Nothing from them. The container exposes its collections
' through Children, which is built once on top of the base class's children. Each row class
' normalizes its text in three serialization hooks: blank text becomes Nothing before writing so
' it is left out, and Nothing becomes String.Empty after writing and after reading.
Imports Diamond.Common.Objects.Modifiers
Imports Ralrolor.RuleEngine.Common
Imports Newtonsoft.Json

Namespace Objects.Modifiers
   ''' <summary>
   ''' The KnownType entries list the element types of the six collections below, so the data
   ''' contract serializer can resolve them when this container is read or written.
   ''' </summary>
   <Serializable()>
   <Runtime.Serialization.KnownType(GetType(ModifierType))>
   <Runtime.Serialization.KnownType(GetType(ModifierLevel))>
   <Runtime.Serialization.KnownType(GetType(ModifierOption))>
   <Runtime.Serialization.KnownType(GetType(ModifierGroup))>
   <Runtime.Serialization.KnownType(GetType(ModifierTypeVersion))>
   <Runtime.Serialization.KnownType(GetType(ModifierOptionModifierTypeVersionLink))>
   <Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
   Public Class ModifierStaticType
      Inherits InsObject


#Region " Propeties "

      ''' <summary>
      ''' The wire name comes from DataMember Name, not the field name. With EmitDefaultValue False,
      ''' a collection that was never read stays Nothing and is left out of the output. Once the
      ''' getter has run, even an empty collection is written.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="ModifierTypes", EmitDefaultValue:=False)> Protected m_ModifierTypes As InsCollection(Of ModifierType)
      Public Property ModifierTypes As InsCollection(Of ModifierType)
         Get
            ' Lazy creation assigns the field directly and does not go through SetFieldValue, so a
            ' first read never takes the setter path.
            If m_ModifierTypes Is Nothing Then m_ModifierTypes = New InsCollection(Of ModifierType)
            Return m_ModifierTypes
         End Get
         Set(value As InsCollection(Of ModifierType))
            ' Writes go through the base SetFieldValue with the property name. The last argument
            ' is True here and for ModifierTypeVersions and the links, but False for levels,
            ' options and groups.
            Me.SetFieldValue(Of InsCollection(Of ModifierType))(m_ModifierTypes, value, "ModifierTypes", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="ModifierLevels", EmitDefaultValue:=False)> Protected m_ModifierLevels As InsCollection(Of ModifierLevel)
      Public Property ModifierLevels As InsCollection(Of ModifierLevel)
         Get
            If m_ModifierLevels Is Nothing Then m_ModifierLevels = New InsCollection(Of ModifierLevel)
            Return m_ModifierLevels
         End Get
         Set(value As InsCollection(Of ModifierLevel))
            Me.SetFieldValue(Of InsCollection(Of ModifierLevel))(m_ModifierLevels, value, "ModifierLevels", False)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="ModifierOptions", EmitDefaultValue:=False)> Protected m_ModifierOptions As InsCollection(Of ModifierOption)
      Public Property ModifierOptions As InsCollection(Of ModifierOption)
         Get
            If m_ModifierOptions Is Nothing Then m_ModifierOptions = New InsCollection(Of ModifierOption)
            Return m_ModifierOptions
         End Get
         Set(value As InsCollection(Of ModifierOption))
            Me.SetFieldValue(Of InsCollection(Of ModifierOption))(m_ModifierOptions, value, "ModifierOptions", False)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="ModifierGroups", EmitDefaultValue:=False)> Protected m_ModifierGroups As InsCollection(Of ModifierGroup)
      Public Property ModifierGroups As InsCollection(Of ModifierGroup)
         Get
            If m_ModifierGroups Is Nothing Then m_ModifierGroups = New InsCollection(Of ModifierGroup)
            Return m_ModifierGroups
         End Get
         Set(value As InsCollection(Of ModifierGroup))
            Me.SetFieldValue(Of InsCollection(Of ModifierGroup))(m_ModifierGroups, value, "ModifierGroups", False)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="ModifierTypeVersions", EmitDefaultValue:=False)> Protected m_ModifierTypeVersions As InsCollection(Of ModifierTypeVersion)
      Public Property ModifierTypeVersions As InsCollection(Of ModifierTypeVersion)
         Get
            If m_ModifierTypeVersions Is Nothing Then m_ModifierTypeVersions = New InsCollection(Of ModifierTypeVersion)
            Return m_ModifierTypeVersions
         End Get
         Set(value As InsCollection(Of ModifierTypeVersion))
            Me.SetFieldValue(Of InsCollection(Of ModifierTypeVersion))(m_ModifierTypeVersions, value, "ModifierTypeVersions", True)
         End Set
      End Property

      ''' <summary>
      ''' The field name drops a word that the DataMember and property names keep. Serialized data
      ''' and the name passed to SetFieldValue and Children use the longer name.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="ModifierOptionModifierTypeVersionLinks", EmitDefaultValue:=False)> Protected m_ModifierOptionTypeVersionLinks As InsCollection(Of ModifierOptionModifierTypeVersionLink)
      Public Property ModifierOptionModifierTypeVersionLinks As InsCollection(Of ModifierOptionModifierTypeVersionLink)
         Get
            If m_ModifierOptionTypeVersionLinks Is Nothing Then m_ModifierOptionTypeVersionLinks = New InsCollection(Of ModifierOptionModifierTypeVersionLink)
            Return m_ModifierOptionTypeVersionLinks
         End Get
         Set(value As InsCollection(Of ModifierOptionModifierTypeVersionLink))
            Me.SetFieldValue(Of InsCollection(Of ModifierOptionModifierTypeVersionLink))(m_ModifierOptionTypeVersionLinks, value, "ModifierOptionModifierTypeVersionLinks", True)
         End Set
      End Property

#End Region

#Region " Methods "

#End Region

#Region " Implementation of IChild "

      ''' <summary>
      ''' NonSerialized keeps the map out of binary serialization, and it carries no DataMember, so
      ''' after deserialization it is Nothing and is rebuilt on the first read of Children.
      ''' </summary>
      <NonSerialized()> Private m_Children As Diamond.Common.Objects.Children(Of ModifierStaticType)
      Public Overrides ReadOnly Property Children As Diamond.Common.Objects.Children
         Get
            'Initialize the children conditionally.
            If m_Children Is Nothing Then
               ' The map is built from MyBase.Children, so the base class's own children are
               ' passed in before the six entries below are added.
               m_Children = New Children(Of ModifierStaticType)(MyBase.Children)
               ' Each entry pairs a property name with a getter and a setter lambda. The getter
               ' goes through the lazy property, so reading a child through the map creates an
               ' empty collection, and the setter assigns through the property, so SetFieldValue
               ' still runs.
               m_Children.Add(Of InsCollection(Of ModifierType))("ModifierTypes", Function(x) x.ModifierTypes, Sub(x, y) x.ModifierTypes = y)
               m_Children.Add(Of InsCollection(Of ModifierLevel))("ModifierLevels", Function(x) x.ModifierLevels, Sub(x, y) x.ModifierLevels = y)
               m_Children.Add(Of InsCollection(Of ModifierOption))("ModifierOptions", Function(x) x.ModifierOptions, Sub(x, y) x.ModifierOptions = y)
               m_Children.Add(Of InsCollection(Of ModifierGroup))("ModifierGroups", Function(x) x.ModifierGroups, Sub(x, y) x.ModifierGroups = y)
               m_Children.Add(Of InsCollection(Of ModifierTypeVersion))("ModifierTypeVersions", Function(x) x.ModifierTypeVersions, Sub(x, y) x.ModifierTypeVersions = y)
               m_Children.Add(Of InsCollection(Of ModifierOptionModifierTypeVersionLink))("ModifierOptionModifierTypeVersionLinks", Function(x) x.ModifierOptionModifierTypeVersionLinks, Sub(x, y) x.ModifierOptionModifierTypeVersionLinks = y)
            End If
            ' The map is built only on the first read. Later reads return the same instance, so
            ' the entries are registered once per object.
            Return m_Children
         End Get
      End Property

#End Region

#Region " Serialize / Deserialize "

      ''' <summary>
      ''' These three hooks do nothing, because the container has no text fields to normalize,
      ''' unlike the row classes below.
      ''' </summary>
      <Runtime.Serialization.OnSerializing()>
      Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
      End Sub
      <Runtime.Serialization.OnSerialized()>
      Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
      End Sub
      <Runtime.Serialization.OnDeserialized()>
      Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
      End Sub

#End Region

#Region " Hide "

#End Region

   End Class

   ''' <summary>
   ''' A row object identified by ModifierType_id and carrying a description. IsNew depends on that
   ''' id alone.
   ''' </summary>
   <Serializable()>
   <Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
   <Diamond.Common.Attributes.DataLoader("Connection_Company", "ModifierType")>
   Public Class ModifierType
      Inherits InsObject


#Region " Propeties "

      ''' <summary>
      ''' PK
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="ModifierType_id", EmitDefaultValue:=False)> Protected m_ModifierType_id As IdValue
      Public Property ModifierType_id As IdValue
         Get
            If m_ModifierType_id Is Nothing Then m_ModifierType_id = New IdValue
            Return m_ModifierType_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_ModifierType_id, value, "ModifierType_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="Dscr", EmitDefaultValue:=False)> Protected m_Dscr As String
      Public Property Dscr As String
         Get
            Return m_Dscr
         End Get
         Set(value As String)
            Me.SetFieldValue(Of String)(m_Dscr, value, "Dscr", True)
         End Set
      End Property

#End Region

#Region " Methods "

#End Region

#Region " Implementation of IndDatum "

      Public Overrides ReadOnly Property IsNew As Boolean
         Get
            ' This reads the property, which creates the id on first read if none is held.
            Return ModifierType_id.IsNew
         End Get
      End Property

#End Region

#Region " Serialize / Deserialize "

      ''' <summary>
      ''' Blank text becomes Nothing so that EmitDefaultValue False leaves Dscr out of the output.
      ''' Example: a Dscr of three spaces is written as absent, and after OnSerialized it reads back
      ''' as an empty string on this instance too, so the spaces are not kept.
      ''' </summary>
      <Runtime.Serialization.OnSerializing()>
      Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
      End Sub
      ''' <summary>
      ''' Restores the in-memory value after writing, so code that reads Dscr after a save gets a
      ''' string rather than Nothing.
      ''' </summary>
      <Runtime.Serialization.OnSerialized()>
      Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Dscr Is Nothing Then m_Dscr = String.Empty
      End Sub
      ''' <summary>
      ''' A Dscr missing from the input leaves the field Nothing, because the data contract
      ''' serializer runs no constructor or field initializer. This sets it to String.Empty.
      ''' </summary>
      <Runtime.Serialization.OnDeserialized()>
      Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Dscr Is Nothing Then m_Dscr = String.Empty
      End Sub

#End Region

#Region " Hide "

#End Region

   End Class

   ''' <summary>
   ''' A row object identified by the pair ModifierType_id and Version_id. It links a modifier type
   ''' to a version, with group, level, parent type and object type ids, row and column positions,
   ''' and a description.
   ''' </summary>
   <Serializable()>
   <Diamond.Common.Attributes.DataLoader("Connection_Company", "ModifierTypeVersion")>
   <Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
   Public Class ModifierTypeVersion
      Inherits InsObject


#Region " Propeties "

      ''' <summary>
      ''' PK
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="ModifierType_id", EmitDefaultValue:=False)> Protected m_ModifierType_id As IdValue
      Public Property ModifierType_id As IdValue
         Get
            If m_ModifierType_id Is Nothing Then m_ModifierType_id = New IdValue
            Return m_ModifierType_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_ModifierType_id, value, "ModifierType_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="Version_id", EmitDefaultValue:=False)> Protected m_Version_id As IdValue
      Public Property Version_id As IdValue
         Get
            If m_Version_id Is Nothing Then m_Version_id = New IdValue
            Return m_Version_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_Version_id, value, "Version_id", True)
         End Set
      End Property

      ''' <summary>
      ''' The group, level, parent type and object type ids are created lazily like the key ids, but
      ''' IsNew does not use them.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="ModifierGroup_id", EmitDefaultValue:=False)> Protected m_ModifierGroup_id As IdValue
      Public Property ModifierGroup_id As IdValue
         Get
            If m_ModifierGroup_id Is Nothing Then m_ModifierGroup_id = New IdValue
            Return m_ModifierGroup_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_ModifierGroup_id, value, "ModifierGroup_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="ModifierLevel_id", EmitDefaultValue:=False)> Protected m_ModifierLevel_id As IdValue
      Public Property ModifierLevel_id As IdValue
         Get
            If m_ModifierLevel_id Is Nothing Then m_ModifierLevel_id = New IdValue
            Return m_ModifierLevel_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_ModifierLevel_id, value, "ModifierLevel_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="Parent_ModifierType_id", EmitDefaultValue:=False)> Protected m_Parent_ModifierType_id As IdValue
      Public Property Parent_ModifierType_id As IdValue
         Get
            If m_Parent_ModifierType_id Is Nothing Then m_Parent_ModifierType_id = New IdValue
            Return m_Parent_ModifierType_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_Parent_ModifierType_id, value, "Parent_ModifierType_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="ObjectType_id", EmitDefaultValue:=False)> Protected m_ObjectType_id As IdValue
      Public Property ObjectType_id As IdValue
         Get
            If m_ObjectType_id Is Nothing Then m_ObjectType_id = New IdValue
            Return m_ObjectType_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_ObjectType_id, value, "ObjectType_id", True)
         End Set
      End Property

      ''' <summary>
      ''' With EmitDefaultValue False, a position of 0 is left out when written and reads back as 0,
      ''' since that is the Integer default. The same holds for Col_Position.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="Row_Position", EmitDefaultValue:=False)> Protected m_Row_Position As Integer
      Public Property Row_Position As Integer
         Get
            Return m_Row_Position
         End Get
         Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_Row_Position, value, "Row_Position", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="Col_Position", EmitDefaultValue:=False)> Protected m_Col_Position As Integer
      Public Property Col_Position As Integer
         Get
            Return m_Col_Position
         End Get
         Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_Col_Position, value, "Col_Position", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="Dscr", EmitDefaultValue:=False)> Protected m_Dscr As String
      Public Property Dscr As String
         Get
            Return m_Dscr
         End Get
         Set(value As String)
            Me.SetFieldValue(Of String)(m_Dscr, value, "Dscr", True)
         End Set
      End Property

#End Region

#Region " Methods "

#End Region

#Region " Implementation of IndDatum "

      Public Overrides ReadOnly Property IsNew As Boolean
         Get
            ' True when either key part is new. Or evaluates both sides, and each property
            ' creates its id on first read if none is held.
            Return ModifierType_id.IsNew Or Version_id.IsNew
         End Get
      End Property

#End Region

#Region " Serialize / Deserialize "

      ''' <summary>
      ''' Same rule as ModifierType: a whitespace-only Dscr is written as absent and becomes
      ''' String.Empty afterwards, on both the writing and the reading side.
      ''' </summary>
      <Runtime.Serialization.OnSerializing()>
      Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
      End Sub
      <Runtime.Serialization.OnSerialized()>
      Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Dscr Is Nothing Then m_Dscr = String.Empty
      End Sub
      <Runtime.Serialization.OnDeserialized()>
      Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Dscr Is Nothing Then m_Dscr = String.Empty
      End Sub

#End Region

#Region " Hide "

      ''' <summary>
      ''' An explicit public parameterless constructor that does no setup. Every field starts at its
      ''' default, and the lazy getters supply the ids on first read.
      ''' </summary>
      Public Sub New()
      End Sub

#End Region

   End Class

   ''' <summary>
   ''' A version record with company, state and Lob ids, display names and a start date. It declares
   ''' no IsNew override, so it uses the one InsObject provides.
   ''' </summary>
   <Serializable()>
   <Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
   Public Class ModifierVersion
      Inherits InsObject


#Region " Propeties "

      ''' <summary>
      ''' PK
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="Version_id", EmitDefaultValue:=False)> Protected m_Version_id As IdValue
      Public Property Version_id As IdValue
         Get
            If m_Version_id Is Nothing Then m_Version_id = New IdValue
            Return m_Version_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_Version_id, value, "Version_id", True)
         End Set
      End Property

      ''' <summary>
      ''' FK-Company.Company_id
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="Company_id", EmitDefaultValue:=False)> Protected m_Company_id As IdValue
      Public Property Company_id As IdValue
         Get
            If m_Company_id Is Nothing Then m_Company_id = New IdValue
            Return m_Company_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_Company_id, value, "Company_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="Commercial_Name1", EmitDefaultValue:=False)> Protected m_Commercial_Name1 As String
      Public Property Commercial_Name1 As String
         Get
            Return m_Commercial_Name1
         End Get
         Set(value As String)
            Me.SetFieldValue(Of String)(m_Commercial_Name1, value, "Commercial_Name1", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="State_id", EmitDefaultValue:=False)> Protected m_State_id As IdValue
      Public Property State_id As IdValue
         Get
            If m_State_id Is Nothing Then m_State_id = New IdValue
            Return m_State_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_State_id, value, "State_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="State", EmitDefaultValue:=False)> Protected m_State As String
      Public Property State As String
         Get
            Return m_State
         End Get
         Set(value As String)
            Me.SetFieldValue(Of String)(m_State, value, "State", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="StateName", EmitDefaultValue:=False)> Protected m_StateName As String
      Public Property StateName As String
         Get
            Return m_StateName
         End Get
         Set(value As String)
            Me.SetFieldValue(Of String)(m_StateName, value, "StateName", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="Lob_id", EmitDefaultValue:=False)> Protected m_Lob_id As IdValue
      Public Property Lob_id As IdValue
         Get
            If m_Lob_id Is Nothing Then m_Lob_id = New IdValue
            Return m_Lob_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_Lob_id, value, "Lob_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="LobName", EmitDefaultValue:=False)> Protected m_LobName As String
      Public Property LobName As String
         Get
            Return m_LobName
         End Get
         Set(value As String)
            Me.SetFieldValue(Of String)(m_LobName, value, "LobName", True)
         End Set
      End Property

      ''' <summary>
      ''' Unlike the id properties, Start_Date has no lazy creation. The serialization hooks call
      ''' IsEmpty and IsNothing on the field directly.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="Start_Date", EmitDefaultValue:=False)> Protected m_Start_Date As InsDateTime
      Public Property Start_Date As InsDateTime
         Get
            Return m_Start_Date
         End Get
         Set(value As InsDateTime)
            Me.SetFieldValue(Of InsDateTime)(m_Start_Date, value, "Start_Date", True)
         End Set
      End Property

#End Region

#Region " Serialize / Deserialize "

      ''' <summary>
      ''' Each blank text field is set to Nothing so it is omitted from the output. An empty
      ''' Start_Date is changed in place through SetToNothing rather than by assigning Nothing to
      ''' the field.
      ''' </summary>
      <Runtime.Serialization.OnSerializing()>
      Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If String.IsNullOrWhiteSpace(m_Commercial_Name1) Then m_Commercial_Name1 = Nothing
         If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
         If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing
         If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
         If m_Start_Date.IsEmpty Then m_Start_Date.SetToNothing()
      End Sub
      ''' <summary>
      ''' Undoes the pre-write changes, so this instance keeps empty strings and an empty date after
      ''' it has been written.
      ''' </summary>
      <Runtime.Serialization.OnSerialized()>
      Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Commercial_Name1 Is Nothing Then m_Commercial_Name1 = String.Empty
         If m_State Is Nothing Then m_State = String.Empty
         If m_StateName Is Nothing Then m_StateName = String.Empty
         If m_LobName Is Nothing Then m_LobName = String.Empty
         If m_Start_Date.IsNothing Then m_Start_Date.SetToEmpty()
      End Sub
      ''' <summary>
      ''' Text fields absent from the input come back as Nothing and are set to String.Empty. A date
      ''' in the nothing state is set to empty, matching what the object holds before it is written.
      ''' </summary>
      <Runtime.Serialization.OnDeserialized()>
      Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_Commercial_Name1 Is Nothing Then m_Commercial_Name1 = String.Empty
         If m_State Is Nothing Then m_State = String.Empty
         If m_StateName Is Nothing Then m_StateName = String.Empty
         If m_LobName Is Nothing Then m_LobName = String.Empty
         If m_Start_Date.IsNothing Then m_Start_Date.SetToEmpty()
      End Sub

#End Region

   End Class

   ''' <summary>
   ''' This object handles Major Peril.
   ''' </summary>
   <Serializable()>
   <Runtime.Serialization.DataContract()>
   Public Class MP
      Inherits InsObject

#Region " Propeties "

      ''' <summary>
      ''' The DataContract on MP gives no Namespace, so its members are written under the default
      ''' namespace derived from the CLR namespace, not the one the other classes here use.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="MajorPeril_id", EmitDefaultValue:=False)> Protected m_MajorPeril_id As IdValue
      Public Property MajorPeril_id As IdValue
         Get
            If m_MajorPeril_id Is Nothing Then m_MajorPeril_id = New IdValue
            Return m_MajorPeril_id
         End Get
         Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_MajorPeril_id, value, "MajorPeril_id", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="MajorPeril", EmitDefaultValue:=False)> Protected m_MajorPeril As String
      Public Property MajorPeril As String
         Get
            Return m_MajorPeril
         End Get
         Set(value As String)
            Me.SetFieldValue(Of String)(m_MajorPeril, value, "MajorPeril", True)
         End Set
      End Property

      <Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
      Public Property Description As String
         Get
            Return m_Description
         End Get
         Set(value As String)
            Me.SetFieldValue(Of String)(m_Description, value, "Description", True)
         End Set
      End Property

      ''' <summary>
      ''' Status_id is a plain Integer, not an IdValue, so it has no lazy creation, and a value of 0
      ''' is left out when written.
      ''' </summary>
      <Runtime.Serialization.DataMember(Name:="Status_id", EmitDefaultValue:=False)> Protected m_Status_id As Integer
      Public Property Status_id As Integer
         Get
            Return m_Status_id
         End Get
         Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_Status_id, value, "Status_id", True)
         End Set
      End Property

#End Region

#Region " Implementation of IndDatum "

#End Region

#Region " Serialize / Deserialize "

      ''' <summary>
      ''' Both text fields follow the same rule: blank text is written as absent, then restored to
      ''' String.Empty after writing and after reading.
      ''' </summary>
      <Runtime.Serialization.OnSerializing()>
      Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If String.IsNullOrWhiteSpace(m_MajorPeril) Then m_MajorPeril = Nothing
         If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      End Sub
      <Runtime.Serialization.OnSerialized()>
      Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_MajorPeril Is Nothing Then m_MajorPeril = String.Empty
         If m_Description Is Nothing Then m_Description = String.Empty
      End Sub
      <Runtime.Serialization.OnDeserialized()>
      Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
         If m_MajorPeril Is Nothing Then m_MajorPeril = String.Empty
         If m_Description Is Nothing Then m_Description = String.Empty
      End Sub

#End Region

   End Class

End Namespace
