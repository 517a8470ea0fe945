' Represents one version-data row by its locationcostestimatorsourcetype_id integer, loaded from a
' DataRow on top of GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LocationCostEstimatorSourceType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Deserialization writes this field directly, bypassing the property setter, and leaves 0
		''' when the element is absent.
		''' </summary>
		<DataMember(Name:="LocationCostEstimatorSourceTypeId")>
		Private m_LocationCostEstimatorSourceTypeId As Integer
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
			' DataRow column lookup by name ignores case, so this lowercase name also matches a
			' column spelled with capitals, and fractional values round to even.
			LocationCostEstimatorSourceTypeId = CInt(dr("locationcostestimatorsourcetype_id"))
        End Sub
#End Region

		Property LocationCostEstimatorSourceTypeId() As Integer
			Get
				Return m_LocationCostEstimatorSourceTypeId
			End Get
			Set(ByVal value As Integer)
				m_LocationCostEstimatorSourceTypeId = value
			End Set
		End Property

	End Class
End Namespace
