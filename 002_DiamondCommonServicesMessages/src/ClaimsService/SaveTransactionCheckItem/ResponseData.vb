Imports System.Runtime.Serialization

Namespace ClaimsService.SaveTransactionCheckItem
	''' <summary>
	''' Both members are omitted at their defaults. A missing CheckItemId reads as 0 and a missing
	''' Success reads as False.
	''' </summary>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> Private m_CheckItemId As Integer

		''' <summary>
		''' Success or failure of saving Transaction
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean = False

		''' <summary>
		''' Gets or sets the CheckItemId value.
		''' </summary>
		Public Property CheckItemId() As Integer
			Get
				Return m_CheckItemId
			End Get
			Set(ByVal value As Integer)
				m_CheckItemId = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets value if Transaction was saved properly. 
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class
End Namespace
