' Defines the messages for a monthly accounts receivable listing of agency commissions on paid
' premium billing. The caller passes only a system date. The response carries a success flag and a
' collection of AgencyCommissionBillingAcctReceivableMonthly records, which the KnownType entry
' lets the serializer read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace BillingService.GetCommissionOnPaidPremiumBillingAcctReceviableMonthly

	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

		<DataMember(Name:="SysDate", EmitDefaultValue:=False)> _
		Private m_SysDate As InsDateTime

		Public Sub New()
		End Sub

		Public Property SysDate() As InsDateTime
			Get
				Return Me.m_SysDate
			End Get
			Set(ByVal value As InsDateTime)
				Me.m_SysDate = value
			End Set
		End Property

	End Class

	<DataContract()> <KnownType(GetType(Policy.Agency.AgencyCommissionBillingAcctReceivableMonthly))> _
  Public Class ResponseData

		Inherits ResponseDataBase

		''' <summary>
		''' The field is serialized under the name PolicyInfos, not AccountReceivableInfo. Clients
		''' reading the XML must use PolicyInfos, and renaming the field or property leaves the wire
		''' name unchanged.
		''' </summary>
		<DataMember(Name:="PolicyInfos", EmitDefaultValue:=False)> _
		Private m_AccountReceivableInfo As New InsCollection(Of Policy.Agency.AgencyCommissionBillingAcctReceivableMonthly)
		Public ReadOnly Property AccountReceivableInfo() As InsCollection(Of Policy.Agency.AgencyCommissionBillingAcctReceivableMonthly)
			Get
				Return Me.m_AccountReceivableInfo
			End Get
		End Property

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="GetCommissionOnPaidPremiumBillingAcctReceviableMonthly.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class


	<MessageContract(WrapperName:="GetCommissionOnPaidPremiumBillingAcctReceviableMonthly.Response")> _
   Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
