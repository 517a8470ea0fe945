' Shapes the reply for LoadAgencyReceipts. Response wraps a ResponseData whose single member is a
' collection of AgencyReceipt objects, sent as AgencyReceipt. The DataMember sits on the field
' rather than the property, so the serializer reads and writes m_AccountAgencyReceipt directly. A
' Nothing collection is omitted and reaches the caller as Nothing, so callers must check before
' iterating.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadAgencyReceipts
''' <summary>
''' LoadAgencyReceipts Response
''' </summary>
<MessageContract(WrapperName:="LoadAgencyReceipts.Response")> _
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class
''' <summary>
''' LoadAgencyReceipts Response Data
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
			' There is no lazy creation here: the getter returns Nothing until a value is set or
			' deserialized.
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

	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
	End Sub

	''' <summary>
	''' Runs after reading and leaves a missing collection as Nothing.
	''' </summary>
	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
	End Sub
End Class
End Namespace
