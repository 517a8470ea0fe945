' Returns whether the save succeeded. A False result is omitted on the wire and reads back as
' False.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimTrackingTypesVersion

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
