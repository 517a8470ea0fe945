' Defines two records read from the Connection_Diamond database: a search type, and the per-field
' settings that configure it, which are gathered in the search type's Fields list. Both classes
' expose their columns through properties whose setters call the inherited SetFieldValue2. Both
' also normalize their string fields around data contract serialization, so blank strings are
' omitted from the output and reappear in memory as String.Empty. In SearchTypeFieldConfiguration,
' the three columns flagged with a second True argument on DataField are the ones exposed without
' a setter.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

  <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Diamond", "SearchType", "", "searchtype_id", "usercategory_id", "is_override"),
  DataFieldMissing("added_date"),
  DebuggerDisplay("{Description} (Id {SearchTypeId})")>
  Partial Public Class SearchType
    Inherits InsObject
#Region " Constructors "

    ''' <summary>
    ''' Nothing is set here, so Fields appears only on the first read of its property, and
    ''' Description becomes String.Empty only after a serialization callback runs.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

#End Region

#Region " Fields "
    ''' <summary>
    ''' The searchcategory_id column is surfaced as SearchCategoryTypeId, so the column and contract
    ''' names differ; with EmitDefaultValue False, an id of 0 is left out of the serialized form and
    ''' still comes back as 0.
    ''' </summary>
    <DataField("searchcategory_id"), DataMember(name:="SearchCategoryTypeId", EmitDefaultValue:=False)>
    Protected m_SearchCategoryTypeId As Integer
    ''' <summary>
    ''' The columns searchtype_id, usercategory_id and is_override are also named in the class's
    ''' DataTable attribute, so renaming any of them touches both places.
    ''' </summary>
    <DataField("searchtype_id"), DataMember(name:="SearchTypeId", EmitDefaultValue:=False)>
    Protected m_SearchTypeId As Integer
    <DataField("usercategory_id"), DataMember(name:="UserCategoryId", EmitDefaultValue:=False)>
    Protected m_UserCategoryId As Integer
    <DataField("dscr"), DataMember(name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String
    <DataField("maximum_result_count_default_value"), DataMember(name:="MaximumResultCountDefaultValue", EmitDefaultValue:=False)>
    Protected m_MaximumResultCountDefaultValue As Integer
    ''' <summary>
    ''' Booleans with EmitDefaultValue False are written only when True, and a missing element
    ''' deserializes as False, so a reader cannot tell False from absent.
    ''' </summary>
    <DataField("default_selection"), DataMember(name:="DefaultSelection", EmitDefaultValue:=False)>
    Protected m_DefaultSelection As Boolean
    <DataField("is_override"), DataMember(name:="IsOverride", EmitDefaultValue:=False)>
    Protected m_IsOverride As Boolean
    ''' <summary>
    ''' Has DataMember but no DataField, so the list travels in the contract but is not loaded from
    ''' SearchType columns; while it is Nothing, it is omitted from the output.
    ''' </summary>
    <DataMember(Name:="Fields", EmitDefaultValue:=False)>
    Private m_Fields As InsCollection(Of SearchTypeFieldConfiguration)

#End Region

#Region " Properties "

    Public Property SearchCategoryTypeId() As Integer
      Get
        Return m_SearchCategoryTypeId
      End Get
      Set(value As Integer)
        ' Every setter in this file calls SetFieldValue2 rather than the SetFieldValue used by the
        ' reinsurance layer, and new properties here should follow suit.
        SetFieldValue2(Of Integer)(m_SearchCategoryTypeId, value, "SearchCategoryTypeId", True)
      End Set
    End Property

    Public Property SearchTypeId() As Integer
      Get
        Return m_SearchTypeId
      End Get
      Set(value As Integer)
        SetFieldValue2(Of Integer)(m_SearchTypeId, value, "SearchTypeId", True)
      End Set
    End Property

    Public Property UserCategoryId() As Integer
      Get
        Return m_UserCategoryId
      End Get
      Set(value As Integer)
        SetFieldValue2(Of Integer)(m_UserCategoryId, value, "UserCategoryId", True)
      End Set
    End Property

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(value As String)
        SetFieldValue2(Of String)(m_Description, value, "Description", True)
      End Set
    End Property

    ''' <summary>
    ''' There is no setter, so callers add to the returned collection instead of replacing it; after
    ''' a deserialization with no Fields element, the first read supplies an empty list rather than
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property Fields() As InsCollection(Of SearchTypeFieldConfiguration)
      Get
        If m_Fields Is Nothing Then
          m_Fields = New InsCollection(Of SearchTypeFieldConfiguration)()
        End If
        Return m_Fields
      End Get
    End Property

    Public Property MaximumResultCountDefaultValue() As Integer
      Get
        Return m_MaximumResultCountDefaultValue
      End Get
      Set(value As Integer)
        SetFieldValue2(Of Integer)(m_MaximumResultCountDefaultValue, value, "MaximumResultCountDefaultValue", True)
      End Set
    End Property

    Public Property DefaultSelection() As Boolean
      Get
        Return m_DefaultSelection
      End Get
      Set(value As Boolean)
        SetFieldValue2(Of Boolean)(m_DefaultSelection, value, "DefaultSelection", True)
      End Set
    End Property

    Public Property IsOverride() As Boolean
      Get
        Return m_IsOverride
      End Get
      Set(value As Boolean)
        SetFieldValue2(Of Boolean)(m_IsOverride, value, "IsOverride", True)
      End Set
    End Property

#End Region

#Region " Serialization Callbacks "

    ''' <summary>
    ''' A blank or whitespace Description becomes Nothing before writing so its element is omitted;
    ''' for example, a value of two spaces is not written.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If String.IsNullOrWhiteSpace(m_Description) Then
        m_Description = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Restores String.Empty after writing, so an instance whose Description was two spaces holds
    ''' String.Empty afterwards, not the original spaces.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' Handles the absent-element case on the reading side, giving Description the same
    ''' String.Empty that OnSerializedMethod leaves on the writing side.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
    End Sub

#End Region

  End Class

  ' SearchTypeFieldConfiguration

  <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Diamond", "SearchTypeFieldConfiguration", "", "searchtype_id", "searchtypefield_num", "usercategory_id", "is_override"),
  DataFieldMissing("added_date"),
  DebuggerDisplay("{Description} (Number {SearchTypeFieldNum})")>
  Public Class SearchTypeFieldConfiguration
    Inherits InsObject
#Region " Constructors "

    ''' <summary>
    ''' As in SearchType, no defaults are set, so the six string fields stay Nothing until a
    ''' serialization callback replaces them.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

#End Region

#Region " Fields "
    ''' <summary>
    ''' DataTypeId, Description and SearchFieldUseTypeId are the only fields whose DataField carries
    ''' the extra True, and they are also the only properties here without a setter, so only this
    ''' class or a derived one can write them, through the Protected fields.
    ''' </summary>
    <DataField("datatype_id", True), DataMember(name:="DataTypeId", EmitDefaultValue:=False)>
    Protected m_DataTypeId As Integer
    <DataField("default_value"), DataMember(name:="DefaultValue", EmitDefaultValue:=False)>
    Protected m_DefaultValue As String
    <DataField("default_value_prefix"), DataMember(name:="DefaultValuePrefix", EmitDefaultValue:=False)>
    Protected m_DefaultValuePrefix As String
    <DataField("dscr", True), DataMember(name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String
    ''' <summary>
    ''' field_dscr_override is held separately from the read-only Description loaded from dscr; the
    ''' class never merges them, so a consumer has to pick between DescriptionOverride and
    ''' Description.
    ''' </summary>
    <DataField("field_dscr_override"), DataMember(name:="DescriptionOverride", EmitDefaultValue:=False)>
    Protected m_DescriptionOverride As String
    <DataField("initial_field"), DataMember(name:="InitialField", EmitDefaultValue:=False)>
    Protected m_InitialField As Boolean
    <DataField("is_override"), DataMember(name:="IsOverride", EmitDefaultValue:=False)>
    Protected m_IsOverride As Boolean
    <DataField("is_required"), DataMember(name:="IsRequired", EmitDefaultValue:=False)>
    Protected m_IsRequired As Boolean
    ''' <summary>
    ''' MinimumLength and MinimumLengthMessage are only stored, since nothing in this class compares
    ''' a value's length against them, and a length of 0 is omitted from the serialized output.
    ''' </summary>
    <DataField("minimum_length"), DataMember(name:="MinimumLength", EmitDefaultValue:=False)>
    Protected m_MinimumLength As Integer
    <DataField("minimum_length_message"), DataMember(name:="MinimumLengthMessage", EmitDefaultValue:=False)>
    Protected m_MinimumLengthMessage As String
    ''' <summary>
    ''' searchtype_id, searchtypefield_num, usercategory_id and is_override are the four columns
    ''' also listed in this class's DataTable attribute; searchtype_id is the same column name that
    ''' SearchType maps.
    ''' </summary>
    <DataField("searchtype_id"), DataMember(name:="SearchTypeId", EmitDefaultValue:=False)>
    Protected m_SearchTypeId As Integer
    <DataField("searchfieldusetype_id", True), DataMember(name:="SearchFieldUseTypeId", EmitDefaultValue:=False)>
    Protected m_SearchFieldUseTypeId As Integer
    <DataField("searchtypefield_num"), DataMember(name:="SearchTypeFieldNum", EmitDefaultValue:=False)>
    Protected m_SearchTypeFieldNum As Integer
    <DataField("required_message"), DataMember(name:="RequiredMessage", EmitDefaultValue:=False)>
    Protected m_RequiredMessage As String
    <DataField("usercategory_id"), DataMember(name:="UserCategoryId", EmitDefaultValue:=False)>
    Protected m_UserCategoryId As Integer
    <DataField("visible"), DataMember(name:="Visible", EmitDefaultValue:=False)>
    Protected m_Visible As Boolean

#End Region

#Region " Properties "

    Public ReadOnly Property DataTypeId() As Integer
      Get
        Return m_DataTypeId
      End Get
    End Property

    Public Property DefaultValue() As String
      Get
        Return m_DefaultValue
      End Get
      Set(value As String)
        SetFieldValue2(Of String)(m_DefaultValue, value, "DefaultValue", True)
      End Set
    End Property

    Public Property DefaultValuePrefix() As String
      Get
        Return m_DefaultValuePrefix
      End Get
      Set(value As String)
        SetFieldValue2(Of String)(m_DefaultValuePrefix, value, "DefaultValuePrefix", True)
      End Set
    End Property

    ''' <summary>
    ''' Returns the dscr column as loaded, and setting DescriptionOverride does not change what this
    ''' returns.
    ''' </summary>
    Public ReadOnly Property Description() As String
      Get
        Return m_Description
      End Get
    End Property

    Public Property DescriptionOverride() As String
      Get
        Return m_DescriptionOverride
      End Get
      Set(value As String)
        SetFieldValue2(Of String)(m_DescriptionOverride, value, "DescriptionOverride", True)
      End Set
    End Property

    Public Property InitialField() As Boolean
      Get
        Return m_InitialField
      End Get
      Set(value As Boolean)
        SetFieldValue2(Of Boolean)(m_InitialField, value, "InitialField", True)
      End Set
    End Property

    Public Property IsOverride() As Boolean
      Get
        Return m_IsOverride
      End Get
      Set(value As Boolean)
        SetFieldValue2(Of Boolean)(m_IsOverride, value, "IsOverride", True)
      End Set
    End Property

    Public Property IsRequired() As Boolean
      Get
        Return m_IsRequired
      End Get
      Set(value As Boolean)
        SetFieldValue2(Of Boolean)(m_IsRequired, value, "IsRequired", True)
      End Set
    End Property

    Public Property MinimumLength() As Integer
      Get
        Return m_MinimumLength
      End Get
      Set(value As Integer)
        SetFieldValue2(Of Integer)(m_MinimumLength, value, "MinimumLength", True)
      End Set
    End Property

    Public Property MinimumLengthMessage() As String
      Get
        Return m_MinimumLengthMessage
      End Get
      Set(value As String)
        SetFieldValue2(Of String)(m_MinimumLengthMessage, value, "MinimumLengthMessage", True)
      End Set
    End Property

    Public Property SearchTypeId() As Integer
      Get
        Return m_SearchTypeId
      End Get
      Set(value As Integer)
        SetFieldValue2(Of Integer)(m_SearchTypeId, value, "SearchTypeId", True)
      End Set
    End Property

    Public ReadOnly Property SearchFieldUseTypeId() As Integer
      Get
        Return m_SearchFieldUseTypeId
      End Get
    End Property

    Public Property SearchTypeFieldNum() As Integer
      Get
        Return m_SearchTypeFieldNum
      End Get
      Set(value As Integer)
        SetFieldValue2(Of Integer)(m_SearchTypeFieldNum, value, "SearchTypeFieldNum", True)
      End Set
    End Property

    Public Property RequiredMessage() As String
      Get
        Return m_RequiredMessage
      End Get
      Set(ByVal value As String)
        SetFieldValue2(Of String)(m_RequiredMessage, value, "RequiredMessage", True)
      End Set
    End Property

    Public Property UserCategoryId() As Integer
      Get
        Return m_UserCategoryId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue2(Of Integer)(m_UserCategoryId, value, "UserCategoryId", True)
      End Set
    End Property

    Public Property Visible() As Boolean
      Get
        Return m_Visible
      End Get
      Set(value As Boolean)
        SetFieldValue2(Of Boolean)(m_Visible, value, "Visible", True)
      End Set
    End Property

#End Region

#Region " Serialization Callbacks "

    ''' <summary>
    ''' Applies the blank-to-Nothing rule to all six string fields, including the read-only
    ''' Description, so any of them holding only whitespace is left out of the written output.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If String.IsNullOrWhiteSpace(m_DefaultValue) Then
        m_DefaultValue = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_DefaultValuePrefix) Then
        m_DefaultValuePrefix = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_Description) Then
        m_Description = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_DescriptionOverride) Then
        m_DescriptionOverride = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_MinimumLengthMessage) Then
        m_MinimumLengthMessage = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_RequiredMessage) Then
        m_RequiredMessage = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Reverses the previous step for the live object, turning each of the six fields left Nothing
    ''' into String.Empty, so a DefaultValue of two spaces reads as String.Empty once the instance
    ''' has been serialized.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_DefaultValue Is Nothing Then
        m_DefaultValue = String.Empty
      End If
      If m_DefaultValuePrefix Is Nothing Then
        m_DefaultValuePrefix = String.Empty
      End If
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
      If m_DescriptionOverride Is Nothing Then
        m_DescriptionOverride = String.Empty
      End If
      If m_MinimumLengthMessage Is Nothing Then
        m_MinimumLengthMessage = String.Empty
      End If
      If m_RequiredMessage Is Nothing Then
        m_RequiredMessage = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' On the reading side every absent string element arrives as Nothing, and these six checks
    ''' turn each one into String.Empty, so all six string properties return an empty value rather
    ''' than Nothing after any deserialization.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If m_DefaultValue Is Nothing Then
        m_DefaultValue = String.Empty
      End If
      If m_DefaultValuePrefix Is Nothing Then
        m_DefaultValuePrefix = String.Empty
      End If
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
      If m_DescriptionOverride Is Nothing Then
        m_DescriptionOverride = String.Empty
      End If
      If m_MinimumLengthMessage Is Nothing Then
        m_MinimumLengthMessage = String.Empty
      End If
      If m_RequiredMessage Is Nothing Then
        m_RequiredMessage = String.Empty
      End If
    End Sub

#End Region

  End Class

End Namespace
