' Holds one modifier option, with its type, group and level ids, an ACORD code, an optional image
' name, and optional component, metadata and workspace keys. It is serializable and exposes
' ModifierOptionId as IKeyField.Id. LoadObjectSpecificFromDataRow fills it from a row and treats
' the acord_code and three link-key columns as optional. Most setters route through SetFieldValue2
' with the property name; ImageURL stores directly. WorkingKey joins the workspace and component
' ids into one text key.
Imports System.Runtime.Serialization

Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports Diamond.Common.StaticDataManager.Objects.Metadata

Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class ModifierOption
        Inherits GenericVersionObject
        Implements IKeyField

#Region "Data Members"

        <DataMember(Name:="ModifierOptionId")> Private m_ModifierOptionId As Integer
        <DataMember(Name:="ModifierTypeId")> Private m_ModifierTypeId As Integer
        <DataMember(Name:="ModifierGroupId")> Private m_ModifierGroupId As Integer
        <DataMember(Name:="ModifierLevelId")> Private m_ModifierLevelId As Integer
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String
        ''' <summary>
        ''' The fields marked EmitDefaultValue False are left out of serialized output while they
        ''' hold 0 or Nothing. An option without link keys therefore serializes without them.
        ''' </summary>
        <DataMember(Name:="ComponentId", EmitDefaultValue:=False)> Protected m_ComponentId As Integer
        <DataMember(Name:="ComponentMetadataKey", EmitDefaultValue:=False)> Protected m_ComponentMetadataKey As Integer
        <DataMember(Name:="WorkspaceId", EmitDefaultValue:=False)> Protected m_WorkspaceId As Integer
        <DataMember(Name:="ImageURL", EmitDefaultValue:=False)> Protected m_ImageURL As String

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Fills every property from the row through the setters, so each assignment except
        ''' ImageURL passes through SetFieldValue2.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' acord_code may be absent from the table, and the code then becomes an empty string.
            ' When present, ToString also turns a DBNull into an empty string, so AcordCode is
            ' never Nothing after a load.
            If dr.Table.Columns.Contains("acord_code") Then
                AcordCode = dr("acord_code").ToString()
            Else
                AcordCode = String.Empty
            End If

            ' These four columns and image_url are required: a missing column makes the indexer
            ' throw, and a DBNull makes CInt throw.
            ModifierOptionId = CInt(dr("modifieroption_id"))
            ModifierTypeId = CInt(dr("modifiertype_id"))
            ModifierGroupId = CInt(dr("modifiergroup_id"))
            ModifierLevelId = CInt(dr("modifierlevel_id"))
            ' A null image_url leaves ImageURL as Nothing, meaning no image.
            ImageURL = If(IsDBNull(dr("image_url")), Nothing, CStr(dr("image_url")))

            ' Each link key is read only if its column exists, and otherwise keeps its current
            ' value (0 on a new object). DirectCast needs the boxed value to be exactly Integer,
            ' so a DBNull or a Long in the column throws InvalidCastException instead of
            ' converting the way CInt would.
            If dr.Table.Columns.Contains("modifieroptionmodifiertypeversionlink_key") Then
                ComponentId = DirectCast(dr("modifieroptionmodifiertypeversionlink_key"), Integer)
            End If

            If dr.Table.Columns.Contains("modifieroptionmodifiertypeversionlinkmetadata_key") Then
                ComponentMetadataKey = DirectCast(dr("modifieroptionmodifiertypeversionlinkmetadata_key"), Integer)
            End If

            If dr.Table.Columns.Contains("modifieroptionmodifiertypeversionlinkworkspace_key") Then
                WorkspaceId = DirectCast(dr("modifieroptionmodifiertypeversionlinkworkspace_key"), Integer)
            End If
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' This property is also the IKeyField.Id implementation, so callers that work through
        ''' IKeyField read and write the option id here.
        ''' </summary>
        Public Property ModifierOptionId As Integer Implements IKeyField.Id
            Get
                Return m_ModifierOptionId
            End Get
            Set
                SetFieldValue2(m_ModifierOptionId, Value, "ModifierOptionId", True)
            End Set
        End Property

        Public Property ModifierTypeId As Integer
            Get
                Return m_ModifierTypeId
            End Get
            Set
                SetFieldValue2(m_ModifierTypeId, Value, "ModifierTypeId", True)
            End Set
        End Property

        Public Property ModifierGroupId As Integer
            Get
                Return m_ModifierGroupId
            End Get
            Set
                SetFieldValue2(m_ModifierGroupId, Value, "ModifierGroupId", True)
            End Set
        End Property

        Public Property ModifierLevelId As Integer
            Get
                Return m_ModifierLevelId
            End Get
            Set
                SetFieldValue2(m_ModifierLevelId, Value, "ModifierLevelId", True)
            End Set
        End Property

        Public Property AcordCode As String
            Get
                Return m_AcordCode
            End Get
            Set
                SetFieldValue2(m_AcordCode, Value, "AcordCode", True)
            End Set
        End Property

        Public Property ComponentId As Integer
            Get
                Return m_ComponentId
            End Get
            Set
                SetFieldValue2(m_ComponentId, Value, "ComponentId", True)
            End Set
        End Property

        Public Property ComponentMetadataKey As Integer
            Get
                Return m_ComponentMetadataKey
            End Get
            Set
                SetFieldValue2(m_ComponentMetadataKey, Value, "ComponentMetadataKey", True)
            End Set
        End Property

        ''' <summary>
        ''' Formats the workspace id, then the component id, joined by a hyphen. For example,
        ''' WorkspaceId 3 and ComponentId 17 give "3-17". If neither link column was loaded on a new
        ''' object, the result is "0-0".
        ''' </summary>
        ReadOnly Property WorkingKey As String
            Get
                Return String.Format("{0}-{1}", WorkspaceId, ComponentId)
            End Get
        End Property

        Property WorkspaceId As Integer
            Get
                Return m_WorkspaceId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_WorkspaceId, value, "WorkspaceId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the name of the File used to show the Image of this Option
        ''' </summary>
        Public Property ImageURL As String
            Get
                Return m_ImageURL
            End Get
            Set(value As String)
                ' Unlike the other setters, this assigns the field directly and does not call
                ' SetFieldValue2.
                m_ImageURL = value
            End Set
        End Property

#End Region

    End Class
End Namespace
