' Represents one claim payee status lookup row: the base class supplies the description data, and
' this class adds the claimpayeestatus_id value as a serializable integer.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimPayeeStatus : Inherits GenericDescriptionSystemObject

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region "Protected Overridable Member"
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			ClaimPayeeStatusId = CInt(dr("claimpayeestatus_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		''' <summary>
		''' The DataMember name fixes the serialized element name, so renaming the field alone does
		''' not change the contract, but changing this string does.
		''' </summary>
		<DataMember(name:="ClaimPayeeStatusId")> Private m_ClaimPayeeStatusId As Integer
		Public Property ClaimPayeeStatusId() As Integer
			Get
				Return m_ClaimPayeeStatusId
			End Get
			Set(value As Integer)
				m_ClaimPayeeStatusId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
