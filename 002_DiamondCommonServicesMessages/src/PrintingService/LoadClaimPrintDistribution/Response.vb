' Returns a Success flag and an InsCollection of ClaimPrintDistribution, and wraps them as
' LoadClaimPrintDistribution.Response. ClaimPrintDistribution is the same type that
' SaveClaimPrintDistribution takes back in its request.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.LoadClaimPrintDistribution

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing collection is omitted while an empty collection is written, so the two arrive
		''' differently.
		''' </summary>
		<DataMember(Name:="PrintDistribution", EmitDefaultValue:=False)> _
		Private m_PrintDistribution As InsCollection(Of ClaimPrintDistribution)

		Public Property PrintDistribution() As InsCollection(Of ClaimPrintDistribution)
			Get
				Return m_PrintDistribution
			End Get
			Set(ByVal value As InsCollection(Of ClaimPrintDistribution))
				m_PrintDistribution = value
			End Set
		End Property

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadClaimPrintDistribution.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
