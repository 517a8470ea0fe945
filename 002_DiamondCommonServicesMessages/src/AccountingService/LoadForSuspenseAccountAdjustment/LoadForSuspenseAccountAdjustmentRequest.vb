Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadForSuspenseAccountAdjustment
''' <summary>
''' LoadForSuspenseAccountAdjustment Request
''' </summary>
<MessageContract(WrapperName:="LoadForSuspenseAccountAdjustment.Request")> _
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
''' <summary>
''' LoadForSuspenseAccountAdjustment Request Data
''' </summary>
<DataContract()> _
Public Class RequestData
	Inherits RequestDataBase

	' ***********************************************
	' * Data Contract Member Variables
	' ***********************************************
	<DataMember(Name:="NameId", EmitDefaultValue:=False)> _
	Private m_NameId As Integer

	' ***********************************************
	' * Public Properties The Service Contract can Use
	' ***********************************************
	Public Property NameId() As Integer
		Get
			' A NameId of 0 is not written to the message and reads back as 0, so a request
			' without a name id cannot be told from one with 0.
			Return m_NameId
		End Get
		Set(ByVal value As Integer)
			m_NameId = value
		End Set
	End Property
End Class
End Namespace
