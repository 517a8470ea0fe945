' Carries the losscreditdebittype_id integer of a DataRow and adds nothing else beyond
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossCreditDebitType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Starts at 0 under the parameterless constructor and stays 0 after deserialization when
		''' the element is missing, so a 0 here may mean the id was never supplied.
		''' </summary>
		<DataMember(Name:="LossCreditDebitTypeId")>
		Private m_LossCreditDebitTypeId As Integer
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
			' Reads only this one column, and a DBNull or missing column throws before the field
			' changes.
			LossCreditDebitTypeId = CInt(dr("losscreditdebittype_id"))
        End Sub
#End Region

		Property LossCreditDebitTypeId() As Integer
			Get
				Return m_LossCreditDebitTypeId
			End Get
			Set(ByVal value As Integer)
				m_LossCreditDebitTypeId = value
			End Set
		End Property

	End Class
End Namespace
