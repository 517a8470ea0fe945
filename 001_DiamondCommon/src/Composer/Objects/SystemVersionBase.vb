' Data-contract base for a system version: a system id, version number, full version key and a set
' of change flags. Each value is kept in a protected field and written through SetFieldValue under
' its property name. Compare builds a readable message by checking a new description and product
' type version id against the current ones. Three serialization callbacks share m_Description:
' before writing, blank text becomes Nothing so it is omitted. After writing and after reading,
' Nothing is turned back into an empty string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Interfaces
Imports Diamond.Common.Extensions

Namespace Composer.Objects
''' <summary>
''' Represents a system version.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Partial Public Class SystemVersionBase
    Inherits ComposerRootObject

#Region "Fields"
    <DataMember(Name:="SystemId", EmitDefaultValue:=False), DataField("systemversion_id")> _
    Protected m_SystemId As Integer

    <DataMember(Name:="SystemVersionNum", EmitDefaultValue:=False), DataField("systemversion_num")> _
    Protected m_SystemVersionNum As Short

    <DataMember(Name:="FullVersionSkey", EmitDefaultValue:=False), DataField("full_version_skey", True)> _
    Protected m_FullVersionSkey As Long

    ''' <summary>
    ''' The change flags start False explicitly; with EmitDefaultValue False only flags set True
    ''' reach the serialized output.
    ''' </summary>
    <DataMember(Name:="SiteChanged", EmitDefaultValue:=False), DataField("site_changed")> _
    Protected m_SiteChanged As Boolean = False

    <DataMember(Name:="ThemesChanged", EmitDefaultValue:=False), DataField("themes_changed")> _
    Protected m_ThemesChanged As Boolean = False

    <DataMember(Name:="LoginControlsChanged", EmitDefaultValue:=False), DataField("logincontrols_changed")> _
    Protected m_LoginControlsChanged As Boolean = False

    <DataMember(Name:="MenuItemsChanged", EmitDefaultValue:=False), DataField("menuitems_changed")> _
    Protected m_MenuItemsChanged As Boolean = False

    <DataMember(Name:="MenusChanged", EmitDefaultValue:=False), DataField("menus_changed")> _
    Protected m_MenusChanged As Boolean = False

    <DataMember(Name:="WebControlsChanged", EmitDefaultValue:=False), DataField("webcontrol_changed")> _
    Protected m_WebControlsChanged As Boolean = False

    <DataMember(Name:="IsProduction", EmitDefaultValue:=False), DataField("is_production")> _
    Protected m_IsProduction As Boolean = False

#End Region

#Region "Properties"

    Public Property SystemId() As Integer
        Get
            Return m_SystemId
        End Get
        Set(Value As Integer)
            SetFieldValue(Of Integer)(m_SystemId, Value, "SystemId")
        End Set
    End Property

    Public Property SystemVersionNum() As Short
        Get
            Return m_SystemVersionNum
        End Get
        Set(Value As Short)
            SetFieldValue(Of Short)(m_SystemVersionNum, Value, "SystemVersionNum")
        End Set
    End Property

    Public Property FullVersionSkey() As Long
        Get
            Return m_FullVersionSkey
        End Get
        Set(Value As Long)
            ' This setter and the flag setters below pass a fourth False argument to
            ' SetFieldValue, which the SystemId and SystemVersionNum setters do not.
            SetFieldValue(Of Long)(m_FullVersionSkey, Value, "FullVersionSkey", False)
        End Set
    End Property

    Public Property SiteChanged() As Boolean
        Get
            Return m_SiteChanged
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_SiteChanged, value, "SiteChanged", False)
        End Set
    End Property

    Public Property ThemesChanged() As Boolean
        Get
            Return m_ThemesChanged
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_ThemesChanged, value, "ThemesChanged", False)
        End Set
    End Property

    Public Property LoginControlsChanged() As Boolean
        Get
            Return m_LoginControlsChanged
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_LoginControlsChanged, value, "LoginControlsChanged", False)
        End Set
    End Property

    Public Property MenuItemsChanged() As Boolean
        Get
            Return m_MenuItemsChanged
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_MenuItemsChanged, value, "MenuItemsChanged", False)
        End Set
    End Property

    Public Property MenusChanged() As Boolean
        Get
            Return m_MenusChanged
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_MenusChanged, value, "MenusChanged", False)
        End Set
    End Property

    Public Property WebControlsChanged() As Boolean
        Get
            Return m_WebControlsChanged
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_WebControlsChanged, value, "WebControlsChanged", False)
        End Set
    End Property

    Public Property IsProduction() As Boolean
        Get
            Return m_IsProduction
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_IsProduction, value, "IsProduction", False)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Returns an empty string when both values match the current Description and
    ''' TargetProductTypeVersionId. Example with current description "A" and id 5: Compare("B", 6)
    ''' gives "Description changed to B and Product Version Changed.", Compare("B", 5) gives
    ''' "Description changed to B", and Compare("A", 6) gives "Product Version Changed.". VB string
    ''' comparison treats Nothing and an empty string as equal, so switching between them is not
    ''' reported.
    ''' </summary>
    Public Function Compare(ByVal dscr As String, ByVal productId As Integer) As String
        Dim rVal As String = ""
        If dscr <> Me.Description Then
            rVal = "Description changed to " & dscr
            If productId <> Me.TargetProductTypeVersionId Then rVal &= " and Product Version Changed."
        Else
            If productId <> Me.TargetProductTypeVersionId Then rVal = "Product Version Changed."
        End If
        Return rVal
    End Function

    ''' <summary>
    ''' Runs before the object is written; a description that is Nothing, empty or whitespace
    ''' becomes Nothing so EmitDefaultValue False omits it.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        'Blank strings are cleared so they are not sent.
        If (String.IsNullOrWhiteSpace(m_Description)) Then m_Description = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing and restores Nothing to an empty string, so a description that was only
    ''' whitespace ends as an empty string, not its original text.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        'this code then sets the value to an empty string
        'This preserves the object's integrity.
        If (m_Description Is Nothing) Then m_Description = String.Empty

    End Sub

    ''' <summary>
    ''' If the description was not in the input, the field can be Nothing after reading; setting it
    ''' to an empty string means Description is not Nothing straight after deserialization.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' set fields into a default value if default value is null , they will be set as String.Empty
        If (m_Description Is Nothing) Then m_Description = String.Empty

    End Sub

    ''' <summary>
    ''' If TargetProductTypeVersionDescription is Nothing, the &amp; operator treats it as empty and
    ''' the result is just "System For ".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return "System For " & TargetProductTypeVersionDescription
    End Function

End Class
End Namespace
