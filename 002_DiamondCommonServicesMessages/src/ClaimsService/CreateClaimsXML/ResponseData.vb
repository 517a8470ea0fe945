' Returns the CreateClaimsXML outcome as a success flag and a collection of claims.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.CreateClaimsXML

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is the default value, so a failed result omits the Success element and the
		''' receiver still reads False.
		''' </summary>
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

		<DataMember(Name:="Claims", EmitDefaultValue:=False)>
		Private m_Claims As InsCollection(Of Diamond.Common.Objects.Claims.Claim)
		Public Property Claims() As InsCollection(Of Diamond.Common.Objects.Claims.Claim)
			Get
				' Creates an empty collection on first read so callers can add claims without a
				' null check. If the setter stores Nothing, the next read replaces it.
				If m_Claims Is Nothing Then m_Claims = New InsCollection(Of Diamond.Common.Objects.Claims.Claim)
				Return m_Claims
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Claims.Claim))
				m_Claims = value
			End Set
		End Property

	End Class

End Namespace
