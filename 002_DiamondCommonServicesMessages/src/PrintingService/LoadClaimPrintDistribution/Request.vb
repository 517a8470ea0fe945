' Asks for the print distribution of a claim, identified by ClaimControlId and ClaimantNum,
' together with a History flag. Request wraps the data as LoadClaimPrintDistribution.Request. Each
' member is omitted at its default of 0 or False.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.LoadClaimPrintDistribution

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' This public constructor is empty. A data contract serializer creates instances without
		''' calling constructors, so nothing placed here would run on deserialization.
		''' </summary>
		Public Sub New()

		End Sub

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
		Private m_ClaimantNum As Integer

		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimantNum = value
			End Set
		End Property

		<DataMember(Name:="History", EmitDefaultValue:=False)> _
		Private m_History As Boolean

		Public Property History() As Boolean
			Get
				Return m_History
			End Get
			Set(ByVal value As Boolean)
				m_History = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadClaimPrintDistribution.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
