' Holds one per-user default value for a task list field, identified by user category, user and
' field id. The DataTable attribute names the table and lists the three id columns, and
' DataFieldMissing lists columns this class does not map. The serialization hooks normalise Value,
' so a blank string travels as an omitted member and comes back as an empty string.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Objects.Workflow.OpenTasksScreen
<Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "WorkflowTaskListFieldDefaultByUserByUser", "", New String() {"workflowtasklistfield_id", "users_id", "usercategory_id"})> _
    <DataFieldMissing("added_date", "detailstatuscode_id")> _
    Public Class FieldDefaultByUser
        Inherits InsTableObject

#Region "Fields"
        <DataField("usercategory_id")> _
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
        Protected m_UserCategoryId As Integer

        <DataField("users_id")> _
        <DataMember(Name:="UserId", EmitDefaultValue:=False)> _
        Protected m_UserId As Integer

        ''' <summary>
        ''' The field id is a Byte, so it is limited to 0 through 255. A caller converting a larger
        ''' number overflows before the setter is reached.
        ''' </summary>
        <DataField("workflowtasklistfield_id")> _
        <DataMember(Name:="FieldId", EmitDefaultValue:=False)> _
        Protected m_FieldId As Byte

        <DataField("value")> _
        <DataMember(Name:="Value", EmitDefaultValue:=False)> _
        Protected m_Value As String

#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Properties"
        Public Property UserCategoryId() As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UserCategoryId, value, "UserCategoryId", True)
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UserId, value, "UserId", True)
            End Set
        End Property

        Public Property FieldId() As Byte
            Get
                Return m_FieldId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_FieldId, value, "FieldId", True)
            End Set
        End Property

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Value, value, "Value", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' Turns Nothing, empty or whitespace-only text into Nothing so that EmitDefaultValue False
        ''' drops the member. For example, a value of "  " is dropped, and after OnSerialized the
        ''' object holds String.Empty, not the original spaces.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Value) Then m_Value = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Value Is Nothing Then m_Value = String.Empty
        End Sub

        ''' <summary>
        ''' A missing Value member leaves the field Nothing after deserialization. It is reset to
        ''' String.Empty so readers of a received copy get a non-null string.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Value Is Nothing Then m_Value = String.Empty
        End Sub
#End Region
    End Class
End Namespace
