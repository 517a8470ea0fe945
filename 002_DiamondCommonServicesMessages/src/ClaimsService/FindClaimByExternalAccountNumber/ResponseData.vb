Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace ClaimsService.FindClaimByExternalAccountNumber
	''' <summary>
	''' Found is written only when True. A missing member reads as False, so an omitted value means
	''' not found.
	''' </summary>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Holds if the claim was found or not
		''' </summary>
		<DataMember(Name:="Found", EmitDefaultValue:=False)>
		Private m_Found As Boolean

		''' <summary>
		''' Get or Sets if it was found or not
		''' </summary>
		Public Property Found() As Boolean
			Get
				Return m_Found
			End Get
			Set(ByVal value As Boolean)
				m_Found = value
			End Set
		End Property

	End Class

End Namespace
