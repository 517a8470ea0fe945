' Stores one integer id from the locationacreagecountytype_id column of a DataRow, and all three
' constructors pass straight to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LocationAcreageCountyType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' The contract attribute is on the private field, so serialized output depends on this
		''' name and not on the property's.
		''' </summary>
		<DataMember(Name:="LocationAcreageCountyTypeId")>
		Private m_LocationAcreageCountyTypeId As Integer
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
			' The value goes through CInt, so a string column value such as "42" is parsed to 42,
			' while DBNull throws.
			LocationAcreageCountyTypeId = CInt(dr("locationacreagecountytype_id"))
        End Sub
#End Region

		Property LocationAcreageCountyTypeId() As Integer
			Get
				Return m_LocationAcreageCountyTypeId
			End Get
			Set(ByVal value As Integer)
				m_LocationAcreageCountyTypeId = value
			End Set
		End Property

	End Class
End Namespace
