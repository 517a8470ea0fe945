' Data contract that answers DeleteAssignment with a single Success flag.
Imports System.Runtime.Serialization

Namespace ClaimsService.DeleteAssignment
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Data Members "

		''' <summary>
		''' False is omitted when serialized, and a missing member deserializes as False.
		''' </summary>
		<DataMember(Name := "Success", EmitDefaultValue := False)>
		Private m_Success As Boolean

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
