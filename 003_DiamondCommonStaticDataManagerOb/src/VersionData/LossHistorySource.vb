' Wraps one integer id from the losshistorysource_id column of a DataRow on top of
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistorySource
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Holds 0 until loaded or set, and deserialization does not run the constructor, so a
		''' missing element leaves 0.
		''' </summary>
		<DataMember(Name:="LossHistorySourceId")>
		Private m_LossHistorySourceId As Integer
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
			' DataRow column names are matched ignoring case, so LossHistorySource_ID would also
			' be found.
			LossHistorySourceId = CInt(dr("losshistorysource_id"))
        End Sub
#End Region

		Property LossHistorySourceId() As Integer
			Get
				Return m_LossHistorySourceId
			End Get
			Set(ByVal value As Integer)
				m_LossHistorySourceId = value
			End Set
		End Property

	End Class
End Namespace
