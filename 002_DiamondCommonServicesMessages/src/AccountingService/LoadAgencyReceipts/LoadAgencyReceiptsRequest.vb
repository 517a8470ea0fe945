Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadAgencyReceipts
''' <summary>
''' LoadAgencyReceipts Request
''' </summary>
<MessageContract(WrapperName:="LoadAgencyReceipts.Request")> _
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class
''' <summary>
''' LoadAgencyReceipts Request Data
''' </summary>
<DataContract()> _
Public Class RequestData
	Inherits RequestDataBase

	' ***********************************************
	' * Data Contract Member Variables
	' ***********************************************
	<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
	Private m_UsersId As Integer


	' ***********************************************
	' * Public Properties The Service Contract can Use
	' ***********************************************

	Public Property UsersId() As Integer
		Get
			' A UsersId of 0 is not written to the message and reads back as 0, so 0 cannot be
			' told apart from an omitted id.
			Return m_UsersId
		End Get
		Set(ByVal value As Integer)
			m_UsersId = value
		End Set
	End Property

End Class

End Namespace
