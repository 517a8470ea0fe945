' Carries the integer from the losshistorystatustype_id column as its single field beyond
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistoryStatusType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Serialized from the field under this contract name, so changing the name changes the
		''' wire format.
		''' </summary>
		<DataMember(Name:="LossHistoryStatusTypeId")>
		Private m_LossHistoryStatusTypeId As Integer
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
			' Throws InvalidCastException on DBNull and OverflowException on values outside the
			' Integer range, such as 2147483648.
			LossHistoryStatusTypeId = CInt(dr("losshistorystatustype_id"))
        End Sub
#End Region

		''' <summary>
		''' Public by default, and setting it does not touch anything else in the object.
		''' </summary>
		Property LossHistoryStatusTypeId() As Integer
			Get
				Return m_LossHistoryStatusTypeId
			End Get
			Set(ByVal value As Integer)
				m_LossHistoryStatusTypeId = value
			End Set
		End Property

	End Class
End Namespace
