' Holds one community mapping type and adds only an integer id to the base class.
' LoadObjectSpecificFromDataRow reads the id from the communitymappingtype_id column, and the
' private field is serialized under the CommunityMappingTypeId member name.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <Global.System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CommunityMappingType
		Inherits GenericDescriptionSystemObject
		<DataMember(Name:="CommunityMappingTypeId")> _
		Private m_CommunityMappingTypeId As Integer

        Public Sub New()
            ' NOOP
        End Sub


        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			' A DBNull in this column makes CType throw InvalidCastException, so every row must
			' carry a non-null id.
			CommunityMappingTypeId = CType(dr("communitymappingtype_id"), Integer)
		End Sub

		Public Property CommunityMappingTypeId() As Integer
			Get
				Return m_CommunityMappingTypeId
			End Get
			Set(ByVal Value As Integer)
				m_CommunityMappingTypeId = Value
			End Set
		End Property
	End Class
End Namespace
