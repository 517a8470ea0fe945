' Data contract holding the Int32 EFTAccountId for a LoadPayeeEFTAccount call.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadPayeeEFTAccount
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		''' <summary>
		''' An id of 0 is left off the wire and read back as 0.
		''' </summary>
		<DataMember(Name := "EFTAccountId", EmitDefaultValue := False)> Private m_EFTAccountId As Int32

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property EFTAccountId() As Int32
			Get
				Return m_EFTAccountId
			End Get
			Set(ByVal Value As Int32)
				m_EFTAccountId = Value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
