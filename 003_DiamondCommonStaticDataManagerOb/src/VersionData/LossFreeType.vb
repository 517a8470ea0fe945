' Holds one integer id read from the lossfreetype_id column of a DataRow, and its constructors all
' delegate to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossFreeType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Left at 0 by the parameterless constructor until the property or the row loader assigns
		''' it.
		''' </summary>
		<DataMember(Name:="LossFreeTypeId")>
		Private m_LossFreeTypeId As Integer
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
			' Assigns through the public property, so any logic later added to its setter also
			' runs during loading.
			LossFreeTypeId = CInt(dr("lossfreetype_id"))
        End Sub
#End Region

		Property LossFreeTypeId() As Integer
			Get
				Return m_LossFreeTypeId
			End Get
			Set(ByVal value As Integer)
				m_LossFreeTypeId = value
			End Set
		End Property

	End Class
End Namespace
