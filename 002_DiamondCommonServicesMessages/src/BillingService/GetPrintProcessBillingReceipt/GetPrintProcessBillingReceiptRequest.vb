' Message types for a billing receipt print-process query. RequestData identifies a policy and a
' policy image number, and ResponseData returns a success flag and whether a billing receipt
' exists. Request and Response bind these data classes to WCF message contracts by wrapper name,
' and every member is omitted when it holds its default.
Imports Diamond.Common.Services.Messages.BillingService.GetPrintProcessBillingReceipt
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel

Namespace BillingService.GetPrintProcessBillingReceipt

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' 0 is omitted and read back as 0, so an unset policy id arrives as 0.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		Public Property [PolicyId] As Int32
			Get
				Return Me.m_PolicyId
			End Get
			Set(ByVal value As Int32)
				Me.m_PolicyId = value
			End Set
		End Property

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32
		Public Property [PolicyImageNum] As Int32
			Get
				Return Me.m_PolicyImageNum
			End Get
			Set(ByVal value As Int32)
				Me.m_PolicyImageNum = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.GetPrintProcessBillingReceipt

	<DataContract()>
	<KnownType(GetType(Common.Objects.Billing.History))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		Public Property [Success] As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>
		''' False isn't written to the message, so a receiver reads False both when no receipt
		''' exists and when the member was never set.
		''' </summary>
		<DataMember(Name:="HasBillingReceipt", EmitDefaultValue:=False)> Private m_HasBillingReceipt As Boolean
		Public Property [HasBillingReceipt] As Boolean
			Get
				Return Me.m_HasBillingReceipt
			End Get
			Set(ByVal value As Boolean)
				Me.m_HasBillingReceipt = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.GetPrintProcessBillingReceipt

	<MessageContract(WrapperName:="GetPrintProcessBillingReceipt.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.GetPrintProcessBillingReceipt

	<MessageContract(WrapperName:="GetPrintProcessBillingReceipt.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
