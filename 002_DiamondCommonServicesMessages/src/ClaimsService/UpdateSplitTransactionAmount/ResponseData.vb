Imports System.Runtime.Serialization

Namespace ClaimsService.UpdateSplitTransactionAmount
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		'''The Updated UpdateSplitTransactionAmount ScreenData for Claim Transaction
		''' </summary>
		<DataMember(Name:="UpdatedScreenData", EmitDefaultValue:=False)> Private m_UpdatedScreenData As SplitTransactionScreenData

		''' <summary>
		''' Gets or Sets the UpdatedScreenData
		''' </summary>
		Public Property UpdatedScreenData() As SplitTransactionScreenData
			Get
				' Never returns Nothing. A missing value becomes a new empty
				' SplitTransactionScreenData, which is then sent rather than omitted.
				If m_UpdatedScreenData Is Nothing Then
					m_UpdatedScreenData = New SplitTransactionScreenData()
				End If
				Return m_UpdatedScreenData
			End Get
			Set(ByVal value As SplitTransactionScreenData)
				m_UpdatedScreenData = value
			End Set
		End Property
	End Class
End Namespace
