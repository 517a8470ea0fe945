' Stores one user's saved layout for a named grid view: a user id, the grid's client name, a
' layout string, a string of hidden column indexes, and an IdValue key. Besides the data contract,
' DataTable and DataField attributes pair the class with the names "UserGridviewLayout" and
' "usergridviewlayout_id" and each field with a lowercase name. Property setters route through
' SetFieldValue with the property name, while the four-argument constructor writes the fields
' directly. Whatever SetFieldValue does on assignment therefore does not happen during
' construction.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Attributes

Namespace Objects

	''' <summary>
	''' The contract Name is set explicitly, so renaming the class does not change its wire name.
	''' The key name given to DataTable is the same string as the DataField on
	''' m_UserGridviewLayoutId.
	''' </summary>
	<Serializable()> _
	<DataContract(Name:="UserGridviewLayout", Namespace:="http://www.ralrolor.example/common/objects/1.0"), _
	DataTable("connection_company", "UserGridviewLayout", "usergridviewlayout_id", New String() {})> _
	Public Class UserGridviewLayout
        Inherits InsObject


        <DataField("usergridviewlayout_id")> _
		<DataMember(Name:="UserGridviewLayoutId", EmitDefaultValue:=False)> _
		Protected m_UserGridviewLayoutId As IdValue

        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer

        <DataField("gridview_client_name")> _
        <DataMember(Name:="GridviewClientName", EmitDefaultValue:=False)> _
        Protected m_GridviewClientName As String

        <DataField("layout")> _
        <DataMember(Name:="Layout", EmitDefaultValue:=False)> _
        Protected m_Layout As String

        <DataField("hidden_column_indexes")> _
        <DataMember(Name:="HiddenColumnIndexes", EmitDefaultValue:=False)> _
        Protected m_HiddenColumnIndexes As String

        ''' <summary>
        ''' Reading the id creates an empty IdValue when none is stored. A layout built with the
        ''' four-argument constructor gets its key object on first read rather than at construction.
        ''' </summary>
        Public Property UserGridviewLayoutId As IdValue
            Get
                If (m_UserGridviewLayoutId Is Nothing) Then m_UserGridviewLayoutId = New IdValue

                Return m_UserGridviewLayoutId
            End Get

            Set(value As IdValue)
                ' Passes the field by reference together with the property name, so any new
                ' property should follow the same call shape to be handled alike.
                SetFieldValue(Of IdValue)(m_UserGridviewLayoutId, value, "UserGridviewLayoutId")
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get

            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property GridviewClientName As String
            Get
                Return m_GridviewClientName
            End Get

            Set(value As String)
                SetFieldValue(Of String)(m_GridviewClientName, value, "GridviewClientName")
            End Set
        End Property

        Public Property Layout As String
            Get
                Return m_Layout
            End Get

            Set(value As String)
                SetFieldValue(Of String)(m_Layout, value, "Layout")
            End Set
        End Property

        Public Property HiddenColumnIndexes As String
            Get
                Return m_HiddenColumnIndexes
            End Get

            Set(value As String)
                SetFieldValue(Of String)(m_HiddenColumnIndexes, value, "HiddenColumnIndexes")
            End Set
        End Property

        Sub New()
        End Sub

        ''' <summary>
        ''' Leaves m_UserGridviewLayoutId as Nothing. The id comes later, by assignment or on the
        ''' first read of UserGridviewLayoutId.
        ''' </summary>
        Sub New(ByVal usersId As Integer,
                ByVal gridviewClientName As String,
                ByVal layout As String,
                ByVal hiddenColumnIndexes As String)

            m_UsersId = usersId
            m_GridviewClientName = gridviewClientName
            m_Layout = layout
            m_HiddenColumnIndexes = hiddenColumnIndexes

        End Sub

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub


		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

	End Class
End Namespace
