' Keeps the lossdevelopmenttype_id integer of a DataRow as its single field on top of
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossDevelopmentType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Renaming this field breaks binary-serialized data, because the formatter used for
		''' Serializable types records field names.
		''' </summary>
		<DataMember(Name:="LossDevelopmentTypeId")>
		Private m_LossDevelopmentTypeId As Integer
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
			' A DBNull column throws InvalidCastException rather than storing 0, and a value over
			' Integer.MaxValue throws OverflowException, so the row must carry a real id.
			LossDevelopmentTypeId = CInt(dr("lossdevelopmenttype_id"))
        End Sub
#End Region

		Property LossDevelopmentTypeId() As Integer
			Get
				Return m_LossDevelopmentTypeId
			End Get
			Set(ByVal value As Integer)
				m_LossDevelopmentTypeId = value
			End Set
		End Property

	End Class
End Namespace
