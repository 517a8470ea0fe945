' Keeps the integer from the locationtype_id column of a DataRow as its only field beyond
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LocationType
		Inherits GenericVersionObject

#Region "Member Variables"
		<DataMember(Name:="LocationTypeId")>
		Private m_LocationTypeId As Integer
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
			' CInt rounds halves to the even integer, so a Double 7.5 becomes 8 and 6.5 becomes 6.
			LocationTypeId = CInt(dr("locationtype_id"))
        End Sub
#End Region

		''' <summary>
		''' Public by default, and the setter accepts any Integer, zero and negative values
		''' included.
		''' </summary>
		Property LocationTypeId() As Integer
			Get
				Return m_LocationTypeId
			End Get
			Set(ByVal value As Integer)
				m_LocationTypeId = value
			End Set
		End Property

	End Class
End Namespace
