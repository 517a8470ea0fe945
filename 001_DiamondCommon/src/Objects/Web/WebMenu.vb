' Holds the settings of one web menu as a serializable data contract: its identity and text, a
' client-click script, an icon path, width, fade and close timings, open/close behaviour, and
' collections of menu items and attributes. Callers read and write all of these through properties
' backed by protected fields marked as data members. The menu item collection is also exposed
' through a Children registry that is built on first use. The serialization callbacks run in a
' fixed order around each write and read: before writing, blank strings are cleared to Nothing so
' they are omitted; after writing and after reading, the four string fields are set back to
' String.Empty wherever they hold Nothing.
Imports System.Runtime.Serialization


Namespace Objects.Web

<Serializable()> _
<DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
Public Class WebMenu
  Inherits InsObject



  ''' <summary>
  ''' Because EmitDefaultValue is False, any member that holds its type default (Nothing, 0 or
  ''' False) is left out of the serialized output. A zero Index or a False HasImages is therefore
  ''' not written, and it reads back as that same default.
  ''' </summary>
  <DataMember(Name:="ID", EmitDefaultValue:=False)> _
  Protected m_ID As String
  <DataMember(Name:="Index", EmitDefaultValue:=False)> _
  Protected m_Index As Int32
  <DataMember(Name:="Description", EmitDefaultValue:=False)> _
  Protected m_Description As String
  <DataMember(Name:="OnClientClick", EmitDefaultValue:=False)> _
  Protected m_OnClientClick As String
  <DataMember(Name:="IconPath", EmitDefaultValue:=False)> _
  Protected m_IconPath As String

  <DataMember(Name:="MenuWidth", EmitDefaultValue:=False)> _
  Protected m_MenuWidth As Int32
  <DataMember(Name:="FadeInTime", EmitDefaultValue:=False)> _
  Protected m_FadeInTime As Int32
  <DataMember(Name:="FadeOutTime", EmitDefaultValue:=False)> _
  Protected m_FadeOutTime As Int32
  <DataMember(Name:="HasImages", EmitDefaultValue:=False)> _
  Protected m_HasImages As Boolean
  <DataMember(Name:="OpenOnClick", EmitDefaultValue:=False)> _
  Protected m_OpenOnClick As Boolean
  <DataMember(Name:="CloseOnMouseOut", EmitDefaultValue:=False)> _
  Protected m_CloseOnMouseOut As Boolean
  <DataMember(Name:="CloseAfter", EmitDefaultValue:=False)> _
  Protected m_CloseAfter As Int32


  Public Property ID() As String
    Get
      Return Me.m_ID
    End Get
    Set(ByVal value As String)
      ' ID, Index, Description and both collections pass their new value and their member name to
      ' the base SetFieldValue. The remaining properties assign their fields directly.
      SetFieldValue(m_ID, value, "ID", True)
    End Set
  End Property

  Public Property Index() As Int32
    Get
      Return Me.m_Index
    End Get
    Set(ByVal value As Int32)
      SetFieldValue(m_Index, value, "Index", True)
    End Set
  End Property

  Public Property Description() As String
    Get
      Return Me.m_Description
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Description, value, "Description", True)
    End Set
  End Property

  Public Property OnClientClick() As String
    Get
      Return Me.m_OnClientClick
    End Get
    Set(ByVal value As String)
      Me.m_OnClientClick = value
    End Set
  End Property

  Public Property IconPath() As String
    Get
      Return Me.m_IconPath
    End Get
    Set(ByVal value As String)
      Me.m_IconPath = value
    End Set
  End Property

  Public Property MenuWidth() As Int32
    Get
      Return Me.m_MenuWidth
    End Get
    Set(ByVal value As Int32)
      Me.m_MenuWidth = value
    End Set
  End Property

  Public Property FadeInTime() As Int32
    Get
      Return Me.m_FadeInTime
    End Get
    Set(ByVal value As Int32)
      Me.m_FadeInTime = value
    End Set
  End Property

  Public Property FadeOutTime() As Int32
    Get
      Return Me.m_FadeOutTime
    End Get
    Set(ByVal value As Int32)
      Me.m_FadeOutTime = value
    End Set
  End Property

  Public Property HasImages() As Boolean
    Get
      Return Me.m_HasImages
    End Get
    Set(ByVal value As Boolean)
      Me.m_HasImages = value
    End Set
  End Property

  Public Property OpenOnClick() As Boolean
    Get
      Return Me.m_OpenOnClick
    End Get
    Set(ByVal value As Boolean)
      Me.m_OpenOnClick = value
    End Set
  End Property

  Public Property CloseOnMouseOut() As Boolean
    Get
      Return Me.m_CloseOnMouseOut
    End Get
    Set(ByVal value As Boolean)
      Me.m_CloseOnMouseOut = value
    End Set
  End Property

  Public Property CloseAfter() As Int32
    Get
      Return Me.m_CloseAfter
    End Get
    Set(ByVal value As Int32)
      Me.m_CloseAfter = value
    End Set
  End Property

  ''' <summary>
  ''' The items of this menu. It is the only member registered in the Children registry below.
  ''' </summary>
  <DataMember(Name:="WebMenuItems", EmitDefaultValue:=False)> _
  Protected m_WebMenuItems As InsCollection(Of MenuItem)

  Public Property WebMenuItems() As InsCollection(Of MenuItem)
    Get
      Return Me.m_WebMenuItems
    End Get
    Set(ByVal value As InsCollection(Of MenuItem))
      SetFieldValue(Me.m_WebMenuItems, value, "WebMenuItems", True)
    End Set
  End Property

#Region " Attributes "
  '<summary>
  'Attributes
  '</summary>
  <DataMember(Name:="Attributes", EmitDefaultValue:=False)> _
  Protected m_Attributes As InsCollection(Of WebAttribute)
  '<summary>
  'Attributes.
  '</summary>
  Public Property Attributes() As InsCollection(Of WebAttribute)
    Get
      Return Me.m_Attributes
    End Get
    Set(ByVal Value As InsCollection(Of WebAttribute))
      Me.SetFieldValue(Me.m_Attributes, Value, "Attributes", True)
    End Set
  End Property

#End Region


  ''' <summary>
  ''' Not a data member, so a deserialized instance starts with Nothing here and rebuilds the
  ''' registry on first access.
  ''' </summary>
  <NonSerialized()> _
  Private m_Children As Children(Of WebMenu)
  Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
    Get
      If (m_Children Is Nothing) Then
        ' The registry wraps the base class's Children, so entries registered by the base are kept
        ' alongside this class's entry.
        m_Children = New Children(Of WebMenu)(MyBase.Children)
        ' Registers the item collection under the name "WebMenuItems", with a getter and setter
        ' lambda. Attributes is not registered.
        m_Children.Add(Of InsCollection(Of MenuItem))("WebMenuItems", Function(x) x.WebMenuItems, Sub(x, y) x.WebMenuItems = y)
      End If
      Return m_Children
    End Get
  End Property

  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    ' Empty or whitespace-only strings become Nothing, which EmitDefaultValue False then omits.
    ' For example, a Description of "  " is not written at all.
    If String.IsNullOrWhiteSpace(m_ID) Then
      m_ID = Nothing
    End If
    If String.IsNullOrWhiteSpace(m_Description) Then
      m_Description = Nothing
    End If
    If String.IsNullOrWhiteSpace(m_OnClientClick) Then
      m_OnClientClick = Nothing
    End If
    If String.IsNullOrWhiteSpace(m_IconPath) Then
      m_IconPath = Nothing
    End If
  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    ' Runs after writing and sets the cleared fields to String.Empty. A value that was "  " before
    ' serializing is now "" rather than its original text.
    If Me.m_ID Is Nothing Then
      Me.m_ID = String.Empty
    End If
    If Me.m_Description Is Nothing Then
      Me.m_Description = String.Empty
    End If
    If Me.m_OnClientClick Is Nothing Then
      Me.m_OnClientClick = String.Empty
    End If
    If Me.m_IconPath Is Nothing Then
      Me.m_IconPath = String.Empty
    End If
  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    ' Members missing from the input leave these fields Nothing. Resetting them means the four
    ' string getters return String.Empty after a read. Numeric and Boolean fields keep their
    ' defaults.
    If Me.m_ID Is Nothing Then
      Me.m_ID = String.Empty
    End If
    If Me.m_Description Is Nothing Then
      Me.m_Description = String.Empty
    End If
    If Me.m_OnClientClick Is Nothing Then
      Me.m_OnClientClick = String.Empty
    End If
    If Me.m_IconPath Is Nothing Then
      Me.m_IconPath = String.Empty
    End If
  End Sub

End Class
End Namespace
