' Keeps one integer id from the losshistorylocationtype_id column as the only field added to
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistoryLocationType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Serialized under this contract name from the field, not from the property.
		''' </summary>
		<DataMember(Name:="LossHistoryLocationTypeId")>
		Private m_LossHistoryLocationTypeId As Integer
#End Region


#Region " Constructors "
		Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' If losshistorylocationtype_id is missing from the row, the indexer throws
			' ArgumentException and the id keeps its previous value.
			LossHistoryLocationTypeId = CInt(dr("losshistorylocationtype_id"))
        End Sub
#End Region

		''' <summary>
		''' Public by default, because no modifier is given.
		''' </summary>
		Property LossHistoryLocationTypeId() As Integer
			Get
				Return m_LossHistoryLocationTypeId
			End Get
			Set(ByVal value As Integer)
				m_LossHistoryLocationTypeId = value
			End Set
		End Property

	End Class
End Namespace
