' Stores the integer from the LossHistoryViolationCodeType_id column as its single field beyond
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistoryViolationCodeType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Data contract serialization names this value's element with the Name given here, not
		''' with the field or property name.
		''' </summary>
		<DataMember(Name:="LossHistoryViolationClassType")>
		Private m_LossHistoryViolationCodeType_id As Integer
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
			' The mixed-case column name is matched without regard to case, and a DBNull or
			' missing column throws before the field changes.
			LossHistoryViolationCodeTypeId = CInt(dr("LossHistoryViolationCodeType_id"))
        End Sub
#End Region

		Property LossHistoryViolationCodeTypeId() As Integer
			Get
				Return m_LossHistoryViolationCodeType_id
			End Get
			Set(ByVal value As Integer)
				m_LossHistoryViolationCodeType_id = value
			End Set
		End Property

	End Class
End Namespace
