' Represents one field-and-value option for a third-party interface type configuration. The
' override reads the option id, the configuration id, a field name, a value string and a data type
' id from the row, and ToString shows the inherited Description. Values stay as strings whatever
' DataTypeId holds.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ThirdPartyInterfaceTypeConfigOption
        Inherits GenericDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ThirdPartyInterfaceTypeConfigOptionId = CInt(dr("thirdpartyinterfacetypeconfigoption_id"))
            ' Read from the same column name that ThirdPartyInterfaceTypeConfig uses for its own
            ' id, so options can be matched to a configuration on this value; nothing here checks
            ' that the match exists.
            Me.ThirdPartyInterfaceTypeConfigId = CInt(dr("thirdpartyinterfacetypeconfig_id"))
            Me.Field = dr("field").ToString
            ' Value is held as raw text; converting it to the type named by DataTypeId is left to
            ' callers, and DBNull becomes an empty string.
            Me.Value = dr("value").ToString
            Me.DataTypeId = CInt(dr("datatype_id"))

        End Sub

        Public Overrides Function ToString() As String
            Return Me.Description
        End Function

        <DataMember(Name:="ThirdPartyInterfaceTypeConfigOptionId")> Private m_ThirdPartyInterfaceTypeConfigOptionId As Integer
        Public Property ThirdPartyInterfaceTypeConfigOptionId() As Integer
            Get
                Return m_ThirdPartyInterfaceTypeConfigOptionId
            End Get
            Set(ByVal value As Integer)
                m_ThirdPartyInterfaceTypeConfigOptionId = value
            End Set
        End Property

        <DataMember(Name:="ThirdPartyInterfaceTypeConfigId")> Private m_ThirdPartyInterfaceTypeConfigId As Integer
        Public Property ThirdPartyInterfaceTypeConfigId() As Integer
            Get
                Return m_ThirdPartyInterfaceTypeConfigId
            End Get
            Set(ByVal value As Integer)
                m_ThirdPartyInterfaceTypeConfigId = value
            End Set
        End Property

        <DataMember(Name:="Field")> Private m_Field As String
        Public Property Field() As String
            Get
                Return m_Field
            End Get
            Set(ByVal value As String)
                m_Field = value
            End Set
        End Property

        <DataMember(Name:="Value")> Private m_Value As String
        ''' <summary>
        ''' VB names are case-insensitive, so inside this setter the parameter value refers to the
        ''' argument, not to this Value property.
        ''' </summary>
        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                m_Value = value
            End Set
        End Property


        <DataMember(Name:="DataTypeId")> Private m_DataTypeId As Integer
        Public Property DataTypeId() As Integer
            Get
                Return m_DataTypeId
            End Get
            Set(ByVal value As Integer)
                m_DataTypeId = value
            End Set
        End Property

    End Class
End Namespace
