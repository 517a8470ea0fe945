' Holds one settings row. It carries a setting id, a parent id, name and value text, a system-key
' flag, a parent path, a description and a data type id, each tagged with a column name and a
' data-contract member name. Setters pass changes to the inherited SetFieldValue, and SettingId
' creates its IdValue on the first read. Three serialization callbacks act as a set on the four
' string fields. Before writing, blank or whitespace-only strings become Nothing so
' EmitDefaultValue:=False omits them and the client can see them as missing. After writing and
' after reading, any Nothing becomes String.Empty again.
#Region "Imports"

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
#End Region

Namespace Objects.SystemTables
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataFieldMissing("detailstatuscode_id", "added_date", "pcadded_date")>
    <DataTable("Connection_Company", "SystemSettings", "setting_id", "setting_id")> _
    Public Class SystemSettings
        Inherits InsObject

#Region "Private Fields"
        ''' <summary>
        ''' Starts as Nothing. Because DataMember is on the field, the serializer reads it directly
        ''' and the getter's lazy creation does not run, so a never-read id that is still Nothing is
        ''' left out of the output.
        ''' </summary>
        <DataField("setting_id"), DataMember(Name:="SettingId", EmitDefaultValue:=False)>
        Private m_SettingId As IdValue

        ''' <summary>
        ''' The wire name is Parent_id, not ParentId; clients match on this Name, so making it
        ''' follow the property name would break existing payloads.
        ''' </summary>
        <DataField("parent_id"), DataMember(Name:="Parent_id", EmitDefaultValue:=False)>
        Private m_ParentId As Integer

        <DataField("value_name"), DataMember(Name:="ValueName", EmitDefaultValue:=False)>
        Private m_ValueName As String

        <DataField("value_data"), DataMember(Name:="ValueData", EmitDefaultValue:=False)>
        Private m_ValueData As String

        ''' <summary>
        ''' False is the Boolean default, so with EmitDefaultValue:=False a False value is not
        ''' written and a missing member reads back as False; on the wire the two cannot be told
        ''' apart.
        ''' </summary>
        <DataField("system_key"), DataMember(Name:="SystemKey", EmitDefaultValue:=False)>
        Private m_SystemKey As Boolean

        <DataField("parent_path"), DataMember(Name:="ParentPath", EmitDefaultValue:=False)>
        Private m_ParentPath As String

        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String

        ''' <summary>
        ''' A DataTypeId of zero is likewise omitted when writing and reads back as zero, as is a
        ''' ParentId of zero.
        ''' </summary>
        <DataField("datatype_id"), DataMember(Name:="DataTypeId", EmitDefaultValue:=False)>
        Private m_DataTypeId As Integer
#End Region

#Region " Public Properties "
        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the SettingId.
        ''' </summary>
        ''' <value>The SettingId.</value>
        ' ************************************************************************************************
        Public Property SettingId As IdValue
            Get
                ' Creates an IdValue on the first read, so this property never returns Nothing;
                ' the new instance is assigned straight to the field, not through SetFieldValue.
                If m_SettingId Is Nothing Then
                    m_SettingId = New IdValue()
                End If
                Return m_SettingId
            End Get
            Set(value As IdValue)
                ' If SetFieldValue stores a Nothing passed here, the next read replaces it with a
                ' fresh IdValue.
                SetFieldValue(m_SettingId, value, "SettingId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the ParentId.
        ''' </summary>
        ''' <value>The ParentId.</value>
        ' ************************************************************************************************
        Public Property ParentId As Integer
            Get
                Return m_ParentId
            End Get
            Set(value As Integer)
                ' Like every setter in this class, the value goes through the inherited
                ' SetFieldValue with the property name rather than straight into the field, so
                ' that method's change handling applies.
                SetFieldValue(m_ParentId, value, "ParentId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the ValueName.
        ''' </summary>
        ''' <value>The ValueName.</value>
        ' ************************************************************************************************
        Public Property ValueName As String
            Get
                Return m_ValueName
            End Get
            Set(value As String)
                SetFieldValue(m_ValueName, value, "ValueName")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the ValueData.
        ''' </summary>
        ''' <value>The ValueData.</value>
        ' ************************************************************************************************
        Public Property ValueData As String
            Get
                Return m_ValueData
            End Get
            Set(value As String)
                SetFieldValue(m_ValueData, value, "ValueData")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the System Key.
        ''' </summary>
        ''' <value>The SystemKey.</value>
        ' ************************************************************************************************
        Public Property SystemKey As Boolean
            Get
                Return m_SystemKey
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SystemKey, value, "SystemKey")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the ParentPath.
        ''' </summary>
        ''' <value>The ParentPath.</value>
        ' ************************************************************************************************
        Public Property ParentPath As String
            Get
                Return m_ParentPath
            End Get
            Set(value As String)
                SetFieldValue(m_ParentPath, value, "ParentPath")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Description.
        ''' </summary>
        ''' <value>The Description.</value>
        ' ************************************************************************************************
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the DataTypeId.
        ''' </summary>
        ''' <value>The DataTypeId.</value>
        ' ************************************************************************************************
        Public Property DataTypeId As Integer
            Get
                Return m_DataTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DataTypeId, value, "DataTypeId")
            End Set
        End Property


        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            'Handles the property.  This is done so that the property can be correctly determined to be missing
            'or filled in or not on the client.
            If String.IsNullOrWhiteSpace(m_ValueName) Then
                ' Runs just before writing. A ValueName that is blank or only whitespace becomes
                ' Nothing so EmitDefaultValue:=False omits it. For example, a single space is not
                ' sent, and after OnSerializedMethod the field holds String.Empty, not the space.
                m_ValueName = Nothing
            End If

            ' ValueData, ParentPath and Description get the same treatment; only these four
            ' strings are handled, while the numeric, Boolean and id fields are written as they
            ' stand.
            If String.IsNullOrWhiteSpace(m_ValueData) Then
                m_ValueData = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ParentPath) Then
                m_ParentPath = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

        End Sub

        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            'Handles the property.  This is done so that the property can be correctly determined to be missing
            'or filled in or not on the client.
            If m_ValueName Is Nothing Then
                ' Runs after writing and reverses OnSerializingMethod for the same four fields, so
                ' the live object holds empty strings again. A field added to the first callback
                ' needs a matching step here and in OnDeserializedMethod.
                m_ValueName = String.Empty
            End If

            If m_ValueData Is Nothing Then
                m_ValueData = String.Empty
            End If

            If m_ParentPath Is Nothing Then
                m_ParentPath = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

        End Sub


        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            'Handles the property.  This is done so that the property can be correctly determined to be missing
            'or filled in or not on the client.
            If m_ValueName Is Nothing Then
                ' After reading, strings absent from the payload are still Nothing. Each is set to
                ' String.Empty, so a freshly received object holds empty strings for these four,
                ' matching the state OnSerializedMethod leaves behind.
                m_ValueName = String.Empty
            End If

            If m_ValueData Is Nothing Then
                m_ValueData = String.Empty
            End If

            If m_ParentPath Is Nothing Then
                m_ParentPath = String.Empty
            End If

            If m_Description Is Nothing Then
                ' When the payload had no Description member, this is the value the Description
                ' getter returns after reading.
                m_Description = String.Empty
            End If
        End Sub
#End Region
    End Class
End Namespace
