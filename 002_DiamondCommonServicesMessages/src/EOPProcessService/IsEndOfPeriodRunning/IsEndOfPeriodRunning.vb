' Defines the messages for asking whether end-of-period processing is running. The request has no
' fields of its own, and the response returns one Boolean.
Option Explicit On
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EOPProcessService.IsEndOfPeriodRunning
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is not emitted, and the receiver still sees False as the default.
		''' </summary>
		<DataMember(Name:="Result", EmitDefaultValue:=False)>
		Private m_Result As Boolean

		Public Property Result() As Boolean
			Get
				Return m_Result
			End Get
			Set(ByVal value As Boolean)
				m_Result = value
			End Set
		End Property

	End Class
	<MessageContract(WrapperName:="IsEndOfPeriodRunning.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="IsEndOfPeriodRunning.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
