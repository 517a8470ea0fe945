' Defines the LoadChecksForJob request and response messages. The request names a check process
' job by id, and the response returns a CompanyStateLob. Request and Response wrap RequestData and
' ResponseData through the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.Checks

Namespace CheckService.LoadChecksForJob

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' With EmitDefaultValue off, an id of 0 is left out of the message and reads back as 0 on
		''' the receiver.
		''' </summary>
		<DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
		Private m_CheckProcessJobId As Integer

		Public Property CheckProcessJobId As Integer
			Get
				Return Me.m_CheckProcessJobId
			End Get
			Set(value As Integer)
				Me.m_CheckProcessJobId = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="CompanyStateLob", EmitDefaultValue:=False)>
		Private m_CompanyStateLob As CompanyStateLob

		Public Property CompanyStateLob As CompanyStateLob
			Get
				' Deserialization does not run initializers, so an omitted member leaves this
				' Nothing. Creating an instance here means readers never get Nothing.
				If (Me.m_CompanyStateLob Is Nothing) Then
					Me.m_CompanyStateLob = New CompanyStateLob()
				End If

				Return Me.m_CompanyStateLob
			End Get
			Set(value As CompanyStateLob)
				Me.m_CompanyStateLob = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadChecksForJob.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadChecksForJob.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
