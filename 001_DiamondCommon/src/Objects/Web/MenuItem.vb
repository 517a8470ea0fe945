Imports System.Runtime.Serialization

Namespace Objects.Web

    ''' <summary>
    ''' One entry of a menu. ParentMenuItemId nests it under another item (0 for a top entry);
    ''' MenuItemTypeId is a WebMenuItemType.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class MenuItem
        Inherits InsObject

        ''' <summary>
        ''' Each field is a data member under its property's name rather than its m_ name. With
        ''' EmitDefaultValue False, a field left at its type's default (0, False or Nothing) is not
        ''' written at all. Reading such an item back leaves the field at that same default, so the
        ''' value survives the trip.
        ''' </summary>
        <DataMember(Name:="MenuItemId", EmitDefaultValue:=False)> Protected m_MenuItemId As Integer
        <DataMember(Name:="MenuId", EmitDefaultValue:=False)> Protected m_MenuId As Integer
        ''' <summary>
        ''' A top entry keeps 0 here, so its serialized form has no ParentMenuItemId member at all,
        ''' and it reads back as 0 again.
        ''' </summary>
        <DataMember(Name:="ParentMenuItemId", EmitDefaultValue:=False)> Protected m_ParentMenuItemId As Integer
        <DataMember(Name:="MenuItemTypeId", EmitDefaultValue:=False)> Protected m_MenuItemTypeId As Integer
        ''' <summary>
        ''' For the string fields only Nothing counts as the default: an empty Caption "" is still
        ''' written, while a Caption of Nothing is left out.
        ''' </summary>
        <DataMember(Name:="Caption", EmitDefaultValue:=False)> Protected m_Caption As String
        ''' <summary>
        ''' WrapCaption False is the default and is dropped when serialized; only True is written.
        ''' </summary>
        <DataMember(Name:="WrapCaption", EmitDefaultValue:=False)> Protected m_WrapCaption As Boolean
        ''' <summary>
        ''' The array is held and handed out by reference, so bytes changed in the array the getter
        ''' returned change this item's image without passing through the setter.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Protected m_Image As Byte()
        ''' <summary>
        ''' HasImage has its own field and setter; setting Image leaves it as it was, so each is set
        ''' on its own.
        ''' </summary>
        <DataMember(Name:="HasImage", EmitDefaultValue:=False)> Protected m_HasImage As Boolean
        <DataMember(Name:="Url", EmitDefaultValue:=False)> Protected m_Url As String
        <DataMember(Name:="CommandName", EmitDefaultValue:=False)> Protected m_CommandName As String
        <DataMember(Name:="CommandArgument", EmitDefaultValue:=False)> Protected m_CommandArgument As String
        <DataMember(Name:="ControlName", EmitDefaultValue:=False)> Protected m_ControlName As String
        <DataMember(Name:="OnClientClick", EmitDefaultValue:=False)> Protected m_OnClientClick As String
        <DataMember(Name:="AccessRuleTypeId", EmitDefaultValue:=False)> Protected m_AccessRuleTypeId As Integer
        ''' <summary>
        ''' As with the other ids here, a StatusCodeId of 0 is not written when the item is
        ''' serialized.
        ''' </summary>
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> Protected m_StatusCodeId As Integer

        ''' <summary>
        ''' Each getter returns its field as is; each setter passes the field and the new value to
        ''' SetFieldValue2 rather than assigning the field itself.
        ''' </summary>
        Public Property MenuItemId As Integer
            Get
                Return m_MenuItemId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_MenuItemId, value)
            End Set
        End Property

        Public Property MenuId As Integer
            Get
                Return m_MenuId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_MenuId, value)
            End Set
        End Property

        Public Property ParentMenuItemId As Integer
            Get
                Return m_ParentMenuItemId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ParentMenuItemId, value)
            End Set
        End Property

        Public Property MenuItemTypeId As Integer
            Get
                Return m_MenuItemTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_MenuItemTypeId, value)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                SetFieldValue2(m_Caption, value)
            End Set
        End Property

        Public Property WrapCaption As Boolean
            Get
                Return m_WrapCaption
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_WrapCaption, value)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns Nothing when no image was set, or when the serialized item carried
        ''' none.
        ''' </summary>
        Public Property Image As Byte()
            Get
                Return m_Image
            End Get
            Set(value As Byte())
                SetFieldValue2(m_Image, value)
            End Set
        End Property

        Public Property HasImage As Boolean
            Get
                Return m_HasImage
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_HasImage, value)
            End Set
        End Property

        Public Property Url As String
            Get
                Return m_Url
            End Get
            Set(value As String)
                SetFieldValue2(m_Url, value)
            End Set
        End Property

        Public Property CommandName As String
            Get
                Return m_CommandName
            End Get
            Set(value As String)
                SetFieldValue2(m_CommandName, value)
            End Set
        End Property

        Public Property CommandArgument As String
            Get
                Return m_CommandArgument
            End Get
            Set(value As String)
                SetFieldValue2(m_CommandArgument, value)
            End Set
        End Property

        Public Property ControlName As String
            Get
                Return m_ControlName
            End Get
            Set(value As String)
                SetFieldValue2(m_ControlName, value)
            End Set
        End Property

        Public Property OnClientClick As String
            Get
                Return m_OnClientClick
            End Get
            Set(value As String)
                SetFieldValue2(m_OnClientClick, value)
            End Set
        End Property

        Public Property AccessRuleTypeId As Integer
            Get
                Return m_AccessRuleTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_AccessRuleTypeId, value)
            End Set
        End Property

        Public Property StatusCodeId As Integer
            Get
                Return m_StatusCodeId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_StatusCodeId, value)
            End Set
        End Property

    End Class
End Namespace
