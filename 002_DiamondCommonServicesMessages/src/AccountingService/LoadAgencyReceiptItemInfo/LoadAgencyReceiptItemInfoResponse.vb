' Shapes the reply for LoadAgencyReceiptItemInfo. Response wraps a ResponseData that carries a
' collection of agency receipts under the wire name AgencyReceipt. The member omits defaults, so a
' Nothing collection is left out of the message entirely and arrives as Nothing, not as an empty
' collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadAgencyReceiptItemInfo

<MessageContract(WrapperName:="LoadAgencyReceiptItemInfo.Response")> _
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class

''' <summary>
''' KnownType lets the serializer read back AgencyReceipt instances held in the collection.
''' </summary>
<DataContract()> _
<KnownType(GetType(Objects.Accounting.AgencyReceipt))> _
Public Class ResponseData
	Inherits ResponseDataBase

	' ***********************************************
	' * Data Contract Member Variables
	' ***********************************************
	<DataMember(Name:="AgencyReceipt", EmitDefaultValue:=False)> _
	Private m_AccountAgencyReceipt As Objects.InsCollection(Of Objects.Accounting.AgencyReceipt)

	' ***********************************************
	' * Public Properties The Service Contract can Use
	' ***********************************************
	Public Property AgencyReceipt() As Objects.InsCollection(Of Objects.Accounting.AgencyReceipt)
		Get
			Return m_AccountAgencyReceipt
		End Get
		Set(ByVal value As Objects.InsCollection(Of Objects.Accounting.AgencyReceipt))
			m_AccountAgencyReceipt = value
		End Set
	End Property
	' ***********************************************
	' * Methods
	' ***********************************************
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
	End Sub

	''' <summary>
	''' The serialization hooks run before writing, after writing and after reading, but none
	''' changes any state, so the property is sent exactly as it stands.
	''' </summary>
	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
	End Sub

	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
	End Sub
End Class
End Namespace
