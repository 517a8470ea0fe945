' Stores the losshistoryrequired_id integer of a DataRow, and all three constructors pass through
' to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistoryRequired
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Because the class is marked Serializable, binary serialization also writes this field,
		''' copying it directly and ignoring the property.
		''' </summary>
		<DataMember(Name:="LossHistoryRequiredId")>
		Private m_LossHistoryRequiredId As Integer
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
			' The column is read as an Integer, so a Double 3.5 becomes 4 and DBNull throws
			' InvalidCastException.
			LossHistoryRequiredId = CInt(dr("losshistoryrequired_id"))
        End Sub
#End Region

		Property LossHistoryRequiredId() As Integer
			Get
				Return m_LossHistoryRequiredId
			End Get
			Set(ByVal value As Integer)
				m_LossHistoryRequiredId = value
			End Set
		End Property

	End Class
End Namespace
