' Returns a collection of Common.Objects.SpreadsheetLink for LoadSpreadsheetClaimsLinks inside the
' operation's response message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadSpreadsheetClaimsLinks
	<Serializable()> _
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' There is no lazy creation here, so an omitted collection leaves Links as Nothing on the
		''' receiver rather than an empty collection.
		''' </summary>
		<DataMember(Name:="Links", EmitDefaultValue:=False)> _
		Private m_Links As InsCollection(Of Common.Objects.SpreadsheetLink) = Nothing

		Public Property Links() As InsCollection(Of Common.Objects.SpreadsheetLink)
			Get
				Return m_Links
			End Get
			Set(ByVal value As InsCollection(Of Common.Objects.SpreadsheetLink))
				m_Links = value
			End Set
		End Property

	End Class

	<Serializable()> _
	<MessageContract(WrapperName:="LoadSpreadsheetClaimsLinks.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
