' Sends split transaction screen data to the UpdateSplitTransactionAmount operation.
Imports System.Runtime.Serialization

Namespace ClaimsService.UpdateSplitTransactionAmount
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Nothing is omitted from the message and returned as Nothing by the getter; no default
		''' instance is created here.
		''' </summary>
		<DataMember(Name:="ScreenData", EmitDefaultValue:=False)> Private m_ScreenData As SplitTransactionScreenData

		''' <summary>
		''' Gets or sets the SplitTransactionScreenData value.
		''' </summary>
		Public Property ScreenData() As SplitTransactionScreenData
			Get
				Return m_ScreenData
			End Get
			Set(ByVal value As SplitTransactionScreenData)
				m_ScreenData = value
			End Set
		End Property

	End Class
End Namespace
