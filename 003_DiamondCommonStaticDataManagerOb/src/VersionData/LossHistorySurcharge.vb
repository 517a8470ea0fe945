' Stores a single integer id read from the losshistorysurcharge_id column and delegates all
' construction to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistorySurcharge
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Data contract serialization writes this value straight from the field, and a missing
		''' element results in 0.
		''' </summary>
		<DataMember(Name:="LossHistorySurchargeId")>
		Private m_LossHistorySurchargeId As Integer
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
			' CInt rounds fractional values to even before storing, so a Decimal 4.5 loads as 4
			' and 5.5 as 6.
			LossHistorySurchargeId = CInt(dr("losshistorysurcharge_id"))
        End Sub
#End Region

		Property LossHistorySurchargeId() As Integer
			Get
				Return m_LossHistorySurchargeId
			End Get
			Set(ByVal value As Integer)
				m_LossHistorySurchargeId = value
			End Set
		End Property

	End Class
End Namespace
