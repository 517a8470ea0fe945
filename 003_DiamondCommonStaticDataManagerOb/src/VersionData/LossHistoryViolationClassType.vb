' Holds one integer id loaded from the LossHistoryViolationClassType_id column, and its
' constructors delegate to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LossHistoryViolationClassType
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Serialized under the contract name LossHistoryViolationClassType, which differs from the
		''' property name LossHistoryViolationClassTypeId.
		''' </summary>
		<DataMember(Name:="LossHistoryViolationClassType")>
		Private m_LossHistoryViolationClassType_id As Integer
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
			' DataRow column lookup ignores case, so this mixed-case name also matches an
			' all-lowercase column, but DBNull still throws.
			LossHistoryViolationClassTypeId = CInt(dr("LossHistoryViolationClassType_id"))
        End Sub
#End Region

		Property LossHistoryViolationClassTypeId() As Integer
			Get
				Return m_LossHistoryViolationClassType_id
			End Get
			Set(ByVal value As Integer)
				m_LossHistoryViolationClassType_id = value
			End Set
		End Property

	End Class
End Namespace
