' Response payload for OpenClaimRecord with one Success flag; False is omitted and reads back as
' False.
Imports System.Runtime.Serialization

Namespace ClaimsService.OpenClaimRecord
<DataContract>
Public Class ResponseData
	Inherits ResponseDataBase

	<DataMember(Name:="Success", emitDefaultValue:=false)> 
	Private m_Success As Boolean

	Public Property Success() As Boolean
		Get
			Return m_Success
		End Get
		Set(value As Boolean)
			m_Success = value
		End Set
	End Property

End Class
End Namespace
