' Data contract returning one Objects.EFT.EftAccount, exposed through a getter that creates the
' account on first read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadPayeeEFTAccount
	<DataContract()> _
	<KnownType(GetType(Objects.Claims.Payee.Payee))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Data Members "

		<DataMember(Name := "EFTAccount", EmitDefaultValue := False)> Private m_EFTAccount As Objects.EFT.EftAccount

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property EFTAccount() As Objects.EFT.EftAccount
			Get
				' This stores a new empty EftAccount when the field is Nothing, so the account is
				' serialized rather than omitted after any read.
				If m_EFTAccount Is Nothing Then m_EFTAccount = New Objects.EFT.EftAccount
				Return m_EFTAccount
			End Get
			Set(ByVal Value As Objects.EFT.EftAccount)
				m_EFTAccount = Value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
