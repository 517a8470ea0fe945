' Holds one configuration row naming a data table, its key and description columns, and a related
' version table with its alternate keys. All six values are strings, and each property reads and
' writes its field directly without calling SetFieldValue. Serialization follows the
' blank-to-Nothing pattern: whitespace-only values are set to Nothing before writing so they are
' omitted. After writing, and again after reading, they are restored as empty strings, so the
' getters never return Nothing once the object has been through either step.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.StaticDataManager.Config

#Region " StaticDataVersionConfig Class "

    ''' <summary>
    ''' The DataTable attribute passes an empty third argument and a key array holding a single
    ''' empty string. The data contract sets an explicit name and a namespace of its own, different
    ''' from the one used by the other objects.
    ''' </summary>
    <DataTable("connection_company", "StaticDataVersionConfig", "", New String() {""})>
    <Serializable()>
    <DataContract(Name:="StaticDataVersionConfig", [Namespace]:="http://www.ralrolor.com/common/objects/1.0/StaticDataManager/Config")>
    Public Class StaticDataVersionConfig
        Inherits InsObject

        ''' <summary>
        ''' The id is text rather than a number, so a blank id is omitted from the payload like any
        ''' other blank string.
        ''' </summary>
        <DataField("staticdataversionconfig_id")>
        <DataMember(Name:="StaticDataVersionConfigId", EmitDefaultValue:=False)>
        Private m_StaticDataVersionConfigId As String

        <DataField("data_table_name")>
        <DataMember(Name:="DataTableName", EmitDefaultValue:=False)>
        Private m_DataTableName As String

        <DataField("data_table_key")>
        <DataMember(Name:="DataTableKey", EmitDefaultValue:=False)>
        Private m_DataTableKey As String

        <DataField("data_table_dscr_column")>
        <DataMember(Name:="DataTableDscrColumn", EmitDefaultValue:=False)>
        Private m_DataTableDscrColumn As String

        <DataField("version_table_name")>
        <DataMember(Name:="VersionTableName", EmitDefaultValue:=False)>
        Private m_VersionTableName As String

        ''' <summary>
        ''' Holds all the alternate key names as one string; nothing in this class splits or checks
        ''' it.
        ''' </summary>
        <DataField("version_table_alternate_keys")>
        <DataMember(Name:="VersionTableAlternateKeys", EmitDefaultValue:=False)>
        Private m_VersionTableAlternateKeys As String

#Region " Public Properties "

        ''' <summary>
        ''' The setter stores the value as given, with no SetFieldValue call; the other five
        ''' properties below behave the same way.
        ''' </summary>
        Public Property StaticDataVersionConfigId As String
            Get
                Return m_StaticDataVersionConfigId
            End Get
            Set(ByVal Value As String)
                m_StaticDataVersionConfigId = Value
            End Set
        End Property

        Public Property DataTableName As String
            Get
                Return m_DataTableName
            End Get
            Set(ByVal Value As String)
                m_DataTableName = Value
            End Set
        End Property

        Public Property DataTableKey As String
            Get
                Return m_DataTableKey
            End Get
            Set(ByVal Value As String)
                m_DataTableKey = Value
            End Set
        End Property

        Public Property DataTableDscrColumn As String
            Get
                Return m_DataTableDscrColumn
            End Get
            Set(ByVal Value As String)
                m_DataTableDscrColumn = Value
            End Set
        End Property

        Public Property VersionTableName As String
            Get
                Return m_VersionTableName
            End Get
            Set(ByVal Value As String)
                m_VersionTableName = Value
            End Set
        End Property

        Public Property VersionTableAlternateKeys As String
            Get
                Return m_VersionTableAlternateKeys
            End Get
            Set(ByVal Value As String)
                m_VersionTableAlternateKeys = Value
            End Set
        End Property

#End Region ' Public Properties

#Region " Serialization Callbacks "

        ''' <summary>
        ''' Every field gets the same whitespace test, the id included, so any blank value is
        ''' dropped from the written payload.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_StaticDataVersionConfigId)) Then
                m_StaticDataVersionConfigId = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_DataTableName)) Then
                m_DataTableName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_DataTableKey)) Then
                m_DataTableKey = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_DataTableDscrColumn)) Then
                m_DataTableDscrColumn = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_VersionTableName)) Then
                m_VersionTableName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_VersionTableAlternateKeys)) Then
                m_VersionTableAlternateKeys = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, each cleared field becomes an empty string, so a value of "  " ends up as
        ''' "" once the object has been serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_StaticDataVersionConfigId Is Nothing) Then
                m_StaticDataVersionConfigId = String.Empty
            End If
            If (m_DataTableName Is Nothing) Then
                m_DataTableName = String.Empty
            End If
            If (m_DataTableKey Is Nothing) Then
                m_DataTableKey = String.Empty
            End If
            If (m_DataTableDscrColumn Is Nothing) Then
                m_DataTableDscrColumn = String.Empty
            End If
            If (m_VersionTableName Is Nothing) Then
                m_VersionTableName = String.Empty
            End If
            If (m_VersionTableAlternateKeys Is Nothing) Then
                m_VersionTableAlternateKeys = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Fields absent from the payload arrive as Nothing and are set to empty strings, so all
        ''' six getters return non-Nothing text after a read.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_StaticDataVersionConfigId Is Nothing) Then
                m_StaticDataVersionConfigId = String.Empty
            End If
            If (m_DataTableName Is Nothing) Then
                m_DataTableName = String.Empty
            End If
            If (m_DataTableKey Is Nothing) Then
                m_DataTableKey = String.Empty
            End If
            If (m_DataTableDscrColumn Is Nothing) Then
                m_DataTableDscrColumn = String.Empty
            End If
            If (m_VersionTableName Is Nothing) Then
                m_VersionTableName = String.Empty
            End If
            If (m_VersionTableAlternateKeys Is Nothing) Then
                m_VersionTableAlternateKeys = String.Empty
            End If
        End Sub

#End Region ' Serialization Callbacks

    End Class

#End Region ' StaticDataVersionConfig Class

End Namespace
