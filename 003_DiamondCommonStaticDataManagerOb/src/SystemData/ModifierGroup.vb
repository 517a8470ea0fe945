' Holds one modifier group row as a serializable object. The row constructors pass a DataRow to
' the GenericDescriptionSystemObject base, and LoadObjectSpecificFromDataRow fills the group id
' plus three optional keys, each only when its column is present. Every setter routes through the
' base SetFieldValue2 instead of writing its field directly. WorkingKey joins the workspace and
' component keys into one string, so both should be loaded before it is read.
Imports System.Data
Imports System.Runtime.Serialization

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class ModifierGroup
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="ModifierGroupId")> Private m_ModifierGroupId As Integer
        ''' <summary>
        ''' EmitDefaultValue:=False makes the DataContractSerializer omit these three keys when they
        ''' are 0, so a reader finds them absent rather than zero. They deserialize back to 0 either
        ''' way.
        ''' </summary>
        <DataMember(Name:="ComponentId", EmitDefaultValue:=False)> Protected m_ComponentId As Integer
        <DataMember(Name:="ComponentMetadataKey", EmitDefaultValue:=False)> Protected m_ComponentMetadataKey As Integer
        <DataMember(Name:="WorkspaceId", EmitDefaultValue:=False)> Protected m_WorkspaceId As Integer

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Uses the view's underlying row, so both row constructors load the same data.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' This is a required column: a missing column, or a value that cannot convert to
            ' Integer such as DBNull, throws here.
            ModifierGroupId = dr("modifiergroup_id")
            ' DirectCast demands exactly a boxed Integer, so a Long, Short or DBNull value throws
            ' InvalidCastException. An absent column leaves the key at its current value, which is
            ' 0 on a fresh object.
            If dr.Table.Columns.Contains("modifiergroup_key") Then ComponentId = DirectCast(dr.Item("modifiergroup_key"), Integer)
            If dr.Table.Columns.Contains("modifiergroupmetadata_key") Then ComponentMetadataKey = DirectCast(dr.Item("modifiergroupmetadata_key"), Integer)
            If dr.Table.Columns.Contains("modifiergroupworkspace_key") Then WorkspaceId = DirectCast(dr.Item("modifiergroupworkspace_key"), Integer)
        End Sub

#End Region

#Region "Public properties"

        Public Property ModifierGroupId() As Integer
            Get
                Return m_ModifierGroupId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue2(Of Integer)(m_ModifierGroupId, value, "ModifierGroupId", True)
            End Set
        End Property

        Public Property ComponentId() As Integer
            Get
                Return m_ComponentId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue2(Of Integer)(m_ComponentId, value, "ComponentId", True)
            End Set
        End Property

        Public Property ComponentMetadataKey() As Integer
            Get
                Return m_ComponentMetadataKey
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue2(Of Integer)(m_ComponentMetadataKey, value, "ComponentMetadataKey", True)
            End Set
        End Property

        ''' <summary>
        ''' Gives the workspace id, a hyphen, then the component id. For example, WorkspaceId 7 and
        ''' ComponentId 42 give "7-42", and with neither key loaded the result is "0-0".
        ''' </summary>
        Public ReadOnly Property WorkingKey() As String
            Get
                Return String.Format("{0}-{1}", WorkspaceId, ComponentId)
            End Get
        End Property

        Public Property WorkspaceId() As Integer
            Get
                Return m_WorkspaceId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue2(Of Integer)(m_WorkspaceId, value, "WorkspaceId", True)
            End Set
        End Property

#End Region

#Region "Private Methods"

#End Region

    End Class

End Namespace
