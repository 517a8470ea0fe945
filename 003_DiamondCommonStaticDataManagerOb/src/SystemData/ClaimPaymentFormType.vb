' Represents one claim payment form type lookup row: the inherited base holds the description
' data, and this class only adds the claimpaymentformtype_id column as a serializable integer
' property.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimPaymentFormType : Inherits GenericDescriptionSystemObject

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Taking a DataRowView lets callers pass items from a bound DataView directly; only its
		''' Row reaches the base constructor.
		''' </summary>
		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region "Protected Overridable Member"
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			ClaimPaymentFormTypeId = CInt(dr("claimpaymentformtype_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimPaymentFormTypeId")> Private m_ClaimPaymentFormTypeId As Integer
		Public Property ClaimPaymentFormTypeId() As Integer
			Get
				Return m_ClaimPaymentFormTypeId
			End Get
			Set(value As Integer)
				m_ClaimPaymentFormTypeId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
