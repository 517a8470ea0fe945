' Holds the locationacreagetype_id integer of a DataRow, and every constructor is delegated to
' GenericVersionObject unchanged.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LocationAcreageType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' The class is also marked Serializable, so binary formatters copy this field directly
		''' without going through the property.
		''' </summary>
		<DataMember(Name:="LocationAcreageTypeId")>
		Private m_LocationAcreageTypeId As Integer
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
			' A DBNull value throws InvalidCastException here rather than defaulting to 0, so the
			' column must hold an id for every row loaded.
			LocationAcreageTypeId = CInt(dr("locationacreagetype_id"))
        End Sub
#End Region

		Property LocationAcreageTypeId() As Integer
			Get
				Return m_LocationAcreageTypeId
			End Get
			Set(ByVal value As Integer)
				m_LocationAcreageTypeId = value
			End Set
		End Property

	End Class
End Namespace
