' Declares the LoadInsightXMLs messages. The request adds no members to its base, and the response
' returns a list of tuples, each pairing two integers with a string.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadInsightXMLs
<DataContract>
Public Class RequestData
	Inherits RequestDataBase

End Class

<DataContract>
Public Class ResponseData
	Inherits ResponseDataBase

	''' <summary>
	''' This field stays Nothing when the response omits it, because the getter does not create an
	''' empty list.
	''' </summary>
	<DataMember(Name:="XMLs", EmitDefaultValue:=False)> Private m_XMLs As List(Of Tuple(Of Integer, Integer, String))

	Property XMLs As List(Of Tuple(Of Integer, Integer, String))
		Get
			Return m_XMLs
		End Get
		Set
			m_XMLs = Value
		End Set
	End Property

End Class


''' <summary>
''' Public request object for LoadInsightXMLs
''' </summary>
<MessageContract(WrapperName:="LoadInsightXMLs.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="LoadInsightXMLs.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
