' Holds the request for rating one policy image, identified by PolicyId and PolicyImageNum. Either
' value is omitted from the message when 0 and read back as 0, and the class relies on the default
' constructor.
Imports System.Runtime.Serialization

Namespace ConfigurableBookService.RatePolicy
	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

#Region "Public Properties"
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property
#End Region
#Region "Serialization"
#End Region
	End Class


End Namespace
