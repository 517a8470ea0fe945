' Wraps the integer from the losshistorycomboadditiontype_id column of a DataRow and delegates
' construction to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistoryComboAdditionType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' The contract name equals the property name, and deserialization sets the field directly,
		''' leaving 0 for a missing element.
		''' </summary>
		<DataMember(Name:="LossHistoryComboAdditionTypeId")>
		Private m_LossHistoryComboAdditionTypeId As Integer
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
			' CInt converts a boxed Integer, Long, Decimal or numeric string alike, while DBNull
			' throws InvalidCastException.
			LossHistoryComboAdditionTypeId = CInt(dr("losshistorycomboadditiontype_id"))
        End Sub
#End Region

		Property LossHistoryComboAdditionTypeId() As Integer
			Get
				Return m_LossHistoryComboAdditionTypeId
			End Get
			Set(ByVal value As Integer)
				' Stores any Integer without range checks.
				m_LossHistoryComboAdditionTypeId = value
			End Set
		End Property

	End Class
End Namespace
