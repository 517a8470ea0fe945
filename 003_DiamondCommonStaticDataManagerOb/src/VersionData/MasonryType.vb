' Wraps one integer id taken from the masonrytype_id column of a DataRow and delegates
' construction to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class MasonryType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Serialized straight from the field under this contract name, without involving the
		''' property.
		''' </summary>
		<DataMember(Name:="MasonryTypeId")>
		Private m_MasonryTypeId As Integer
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
			' A Double 2.5 in the column loads as 2 because CInt rounds halves to even, and DBNull
			' throws InvalidCastException.
			MasonryTypeId = CInt(dr("masonrytype_id"))
        End Sub
#End Region

		Property MasonryTypeId() As Integer
			Get
				Return m_MasonryTypeId
			End Get
			Set(ByVal value As Integer)
				m_MasonryTypeId = value
			End Set
		End Property

	End Class
End Namespace
