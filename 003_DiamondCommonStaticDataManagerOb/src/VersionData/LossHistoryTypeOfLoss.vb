' Keeps one integer, TypeOfLossId, read from the typeofloss_id column of a DataRow on top of
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistoryTypeOfLoss
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' The field, the contract name and the column all use TypeOfLoss rather than the class
		''' name, so serialized output carries TypeOfLossId.
		''' </summary>
		<DataMember(Name:="TypeOfLossId")>
		Private m_TypeOfLossId As Integer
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
			' A DBNull typeofloss_id throws InvalidCastException before the field is touched.
			TypeOfLossId = CInt(dr("typeofloss_id"))
        End Sub
#End Region

		Property TypeOfLossId() As Integer
			Get
				Return m_TypeOfLossId
			End Get
			Set(ByVal value As Integer)
				m_TypeOfLossId = value
			End Set
		End Property

	End Class
End Namespace
