' Loads an agency's default data by agency ID. The request carries only the ID, and the response
' carries a single AgencyDefault object. Both are data contracts serialized through private
' fields, and the message classes bind them to the generic bases under LoadAgencyDefaultData
' wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.LoadAgencyDefaultData
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' An ID of 0 is not written, so the receiver sees 0.
		''' </summary>
		<DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
		Private m_AgencyID As Integer

		Public Property AgencyID() As Integer
			Get
				Return m_AgencyID
			End Get
			Set(ByVal value As Integer)
				m_AgencyID = value
			End Set
		End Property

	End Class

	''' <summary>
	''' response data that will be placed the <see cref="Response.Payload"/>
	''' </summary>
	''' <remarks></remarks>
	<DataContract()>
	Public Class ResponseData : Inherits ResponseDataBase

		''' <summary>
		''' A Nothing AgencyDefault is omitted and arrives as Nothing.
		''' </summary>
		<DataMember(Name:="AgencyDefault", EmitDefaultValue:=False)>
		Private m_AgencyDefault As AgencyDefault

		Public Property AgencyDefault() As AgencyDefault
			Get
				Return m_AgencyDefault
			End Get
			Set(ByVal value As AgencyDefault)
				m_AgencyDefault = value
			End Set
		End Property

	End Class

	''' <summary>
	'''Message class
	''' </summary>
	''' <remarks></remarks>
	<MessageContract(WrapperName:="LoadAgencyDefaultData.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Pairs with the request wrapper name for the same operation.
	''' </summary>
	<MessageContract(WrapperName:="LoadAgencyDefaultData.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
