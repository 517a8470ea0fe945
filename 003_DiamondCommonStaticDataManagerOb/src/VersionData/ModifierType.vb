' Carries one modifier type record as a data contract object: its ids, grid row and column,
' always-save and always-load flags, decimal precision, disabled and required flags, and a code.
' The constructors pass a DataRow or DataRowView to GenericVersionObject.
' LoadObjectSpecificFromDataRow copies the columns through the property setters, so each value
' passes through SetFieldValue2 just as a caller's assignment would. Three version keys are read
' only when their columns exist, and WorkingKey combines two of them. ModifierTypeId also serves
' as IKeyField.Id.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports Diamond.Common.Enums.Modifiers

Namespace VersionData
    ''' <summary>
    ''' Under the DataContractSerializer only members marked DataMember are written, so WorkingKey
    ''' has no serialized form and is rebuilt from WorkspaceId and ComponentId on the receiving
    ''' side; Serializable separately lets binary serialization copy every instance field.
    ''' </summary>
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class ModifierType
        Inherits GenericVersionObject
        Implements IKeyField

        ''' <summary>
        ''' A new empty instance starts with every Integer at 0, every Boolean False and AcordCode
        ''' Nothing until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The DataRowView and DataRow constructors hand the row to the base class; the column
        ''' reading for this type is in LoadObjectSpecificFromDataRow.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region " Public Properties "
        ''' <summary>
        ''' ModifierTypeId is exposed as IKeyField.Id and travels under the contract name ModifierTypeId; keep
        ''' that name if the property is renamed, or existing clients lose the value.
        ''' Deserialization writes this field directly, so the setter's SetFieldValue2 call does not
        ''' run then.
        ''' </summary>
        <DataMember(Name:="ModifierTypeId")> _
        Private m_ModifierTypeId As Integer
        Public Property ModifierTypeId() As Integer Implements Interfaces.IKeyField.Id
            Get
                Return Me.m_ModifierTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_ModifierTypeId, Value, "ModifierTypeId", True)
            End Set
        End Property
        <DataMember(Name:="ModifierGroupId")> _
        Private m_ModifierGroupId As Integer
        Public Property ModifierGroupId() As Integer
            Get
                Return Me.m_ModifierGroupId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_ModifierGroupId, Value, "ModifierGroupId", True)
            End Set
        End Property
        <DataMember(Name:="ModifierLevelId")> _
        Private m_ModifierLevelId As Integer
        Public Property ModifierLevelId() As Integer
            Get
                Return Me.m_ModifierLevelId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_ModifierLevelId, Value, "ModifierLevelId", True)
            End Set
        End Property
        <DataMember(Name:="ParentModifierTypeId")> _
        Private m_ParentModifierTypeId As Integer
        Public Property ParentModifierTypeId() As Integer
            Get
                Return Me.m_ParentModifierTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_ParentModifierTypeId, Value, "ParentModifierTypeId", True)
            End Set
        End Property
        <DataMember(Name:="ObjectTypeId")> _
        Private m_ObjectTypeId As Integer
        Public Property ObjectTypeId() As Integer
            Get
                Return Me.m_ObjectTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_ObjectTypeId, Value, "ObjectTypeId", True)
            End Set
        End Property
        <DataMember(Name:="RowPosition")> _
        Private m_RowPosition As Integer
        Public Property RowPosition() As Integer
            Get
                Return Me.m_RowPosition
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_RowPosition, Value, "RowPosition", True)
            End Set
        End Property
        <DataMember(Name:="ColPosition")> _
        Private m_ColPosition As Integer
        Public Property ColPosition() As Integer
            Get
                Return Me.m_ColPosition
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_ColPosition, Value, "ColPosition", True)
            End Set
        End Property
        <DataMember(Name:="ShouldAlwaysSave")> _
        Private m_ShouldAlwaysSave As Boolean
        Public Property ShouldAlwaysSave() As Boolean
            Get
                Return Me.m_ShouldAlwaysSave
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue2(Me.m_ShouldAlwaysSave, Value, "ShouldAlwaysSave", True)
            End Set
        End Property
        <DataMember(Name:="ShouldAlwaysLoad")> _
        Private m_ShouldAlwaysLoad As Boolean
        Public Property ShouldAlwaysLoad() As Boolean
            Get
                Return Me.m_ShouldAlwaysLoad
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue2(Me.m_ShouldAlwaysLoad, Value, "ShouldAlwaysLoad", True)
            End Set
        End Property
        ''' <summary>
        ''' Filled from the decimal_precision column, so the property name does not match the column
        ''' name.
        ''' </summary>
        <DataMember(Name:="Precision")> _
        Private m_Precision As Integer
        Public Property Precision() As Integer
            Get
                Return Me.m_Precision
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_Precision, Value, "Precision", True)
            End Set
        End Property
        <DataMember(Name:="IsDisabled")> _
        Private m_IsDisabled As Boolean
        Public Property IsDisabled() As Boolean
            Get
                Return Me.m_IsDisabled
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue2(Me.m_IsDisabled, Value, "IsDisabled", True)
            End Set
        End Property
        ''' <summary>
        ''' LoadObjectSpecificFromDataRow sets this to String.Empty when the row has no acord_code
        ''' column, and a DBNull in that column also becomes an empty string through ToString.
        ''' </summary>
        <DataMember(Name:="AcordCode")> _
        Private m_AcordCode As String
        Public Property AcordCode() As String
            Get
                Return Me.m_AcordCode
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue2(Me.m_AcordCode, Value, "AcordCode", True)
            End Set
        End Property
        <DataMember(Name:="IsRequired")> _
        Private m_IsRequired As Boolean
        Public Property IsRequired() As Boolean
            Get
                Return Me.m_IsRequired
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue2(Me.m_IsRequired, Value, "IsRequired", True)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Only acord_code and the three version-key columns are optional: the row indexer throws
        ''' ArgumentException for any other missing column, and CInt or CBool throws
        ''' InvalidCastException on DBNull. If one read fails, the properties assigned before it
        ''' keep their new values.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)

            If dr.Table.Columns.Contains("acord_code") Then
                AcordCode = dr("acord_code").ToString()
            Else
                'Assume not needed
                AcordCode = String.Empty
            End If

            ' CInt converts rather than unboxes, so Short, Long, Decimal or numeric-string values
            ' are accepted; a fractional value rounds half to even, e.g. 2.5 becomes 2 and 3.5
            ' becomes 4.
            ModifierTypeId = CInt(dr("modifiertype_id"))
            ModifierGroupId = CInt(dr("modifiergroup_id"))
            ModifierLevelId = CInt(dr("modifierlevel_id"))
            ParentModifierTypeId = CInt(dr("parent_modifiertype_id"))
            ObjectTypeId = CInt(dr("objecttype_id"))
            RowPosition = CInt(dr("row_position"))
            ColPosition = CInt(dr("col_position"))
            ShouldAlwaysSave = CBool(dr("should_always_save"))
            ShouldAlwaysLoad = CBool(dr("should_always_load"))
            Precision = CInt(dr("decimal_precision"))
            IsDisabled = CBool(dr("is_disabled"))
            IsRequired = CBool(dr("is_required"))

            ' DirectCast to Integer unboxes only a boxed Integer, so a Long, Short or DBNull in
            ' these key columns throws InvalidCastException, unlike the CInt reads above. When a
            ' column is absent, the property keeps its current value.
            If dr.Table.Columns.Contains("modifiertypeversion_key") Then
                ComponentId = DirectCast(dr("modifiertypeversion_key"), Integer)
            End If

            If dr.Table.Columns.Contains("modifiertypeversionmetadata_key") Then
                ComponentMetadataKey = DirectCast(dr("modifiertypeversionmetadata_key"), Integer)
            End If

            If dr.Table.Columns.Contains("modifiertypeversionworkspace_key") Then
                WorkspaceId = DirectCast(dr("modifiertypeversionworkspace_key"), Integer)
            End If

        End Sub

        ''' <summary>
        ''' For ModifierTypeId 12 and ModifierLevelId 3 this gives "ModifierTypeId: 12 | &lt;description&gt; |
        ''' Level: 3"; Level prints as the integer whether or not it names a ModifierLevel member.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' Enum.TryParse accepts any numeric string, whether or not it names a defined member,
            ' so it succeeds for every ModifierLevelId and CInt(result) returns that same integer.
            Dim result As ModifierLevel
            Return String.Format("ModifierTypeId: {0} | {1} | Level: {2}", ModifierTypeId, Description,
                                 If([Enum].TryParse(ModifierLevelId.ToString(), result), CInt(result), ModifierLevelId))
        End Function

        ''' <summary>
        ''' With EmitDefaultValue False, a value of 0 is left out of the serialized output, and a
        ''' reader that finds it absent leaves it at 0. The field is Protected, so subclasses can
        ''' write it without SetFieldValue2.
        ''' </summary>
        <DataMember(Name:="ComponentId", EmitDefaultValue:=False)> _
        Protected m_ComponentId As Integer
        Public Property ComponentId As Integer
            Get
                Return Me.m_ComponentId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_ComponentId, Value, "ComponentId", True)
            End Set
        End Property

        <DataMember(Name:="ComponentMetadataKey", EmitDefaultValue:=False)> _
        Protected m_ComponentMetadataKey As Integer
        Public Property ComponentMetadataKey As Integer
            Get
                Return Me.m_ComponentMetadataKey
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_ComponentMetadataKey, Value, "ComponentMetadataKey", True)
            End Set
        End Property

        ''' <summary>
        ''' Joins WorkspaceId and ComponentId with a hyphen, e.g. 4 and 27 give "4-27"; when both
        ''' are 0 every such object gets "0-0".
        ''' </summary>
        Public ReadOnly Property WorkingKey As String
            Get
                Return String.Format("{0}-{1}", WorkspaceId, ComponentId)
            End Get
        End Property

        <DataMember(Name:="WorkspaceId", EmitDefaultValue:=False)> _
        Protected m_WorkspaceId As Integer
        Public Property WorkspaceId As Integer
            Get
                Return Me.m_WorkspaceId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Me.m_WorkspaceId, Value, "WorkspaceId", True)
            End Set
        End Property
    End Class
End Namespace
