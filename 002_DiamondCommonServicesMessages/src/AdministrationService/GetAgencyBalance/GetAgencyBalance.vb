' Carries the request and reply for reading an agency's balance. The caller sets AgencyId and
' CommissionDate, and the service answers with a Decimal Balance and a collection of
' AgencyCommissionHistory entries. Request and Response wrap these payloads through their generic
' bases, under the GetAgencyBalance wrapper names.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Namespace AdministrationService.GetAgencyBalance
#Region  "Request/Response Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
#Region  "Private Member Variables"
		''' <summary>
		''' An AgencyId of 0 is the Integer default and is not emitted, so it arrives as 0 either
		''' way.
		''' </summary>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
		Private m_AgencyId As Integer

		''' <summary>
		''' An unset CommissionDate holds Date's default value, which is omitted from the message
		''' and read back as that same default.
		''' </summary>
		<DataMember(Name:="CommissionDate", EmitDefaultValue:=False)> _
		Private m_CommissionDate As Date

#End Region
#Region  "Public Properties"
		Public Property AgencyId() As Integer
			Get
				Return m_AgencyId
			End Get
			Set(ByVal value As Integer)
				m_AgencyId = value
			End Set
		End Property

		Public Property CommissionDate() As Date
			Get
				Return m_CommissionDate
			End Get
			Set(ByVal value As Date)
				m_CommissionDate = value
			End Set
		End Property

#End Region

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region  "Private Member Variables"
		''' <summary>
		''' A zero balance is not emitted, but the receiver still reads 0 because that is Decimal's
		''' default, so the value round-trips.
		''' </summary>
		<DataMember(Name:="Balance", EmitDefaultValue:=False)> _
		Private m_Balance As Decimal

		<DataMember(Name:="CommissionHistories", EmitDefaultValue:=False)> _
		Private m_CommissionHistories As InsCollection(Of AgencyCommissionHistory)

#End Region
#Region  "Public Properties"
		Public Property Balance() As Decimal
			Get
				Return m_Balance
			End Get
			Set(ByVal value As Decimal)
				m_Balance = value
			End Set
		End Property

		Public Property CommissionHistories() As InsCollection(Of AgencyCommissionHistory)
			Get
				' Returns an empty collection rather than Nothing when no histories were sent, so
				' callers can loop over them without a null check.
				If m_CommissionHistories Is Nothing Then
					m_CommissionHistories = New InsCollection(Of AgencyCommissionHistory)
				End If
				Return m_CommissionHistories
			End Get
			Set(ByVal value As InsCollection(Of AgencyCommissionHistory))
				m_CommissionHistories = value
			End Set
		End Property
#End Region
#Region "Serialization"
		''' <summary>
		''' This serializer callback runs before writing; OnSerializedMethod runs after writing and
		''' OnDeserializedMethod after reading.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
#End Region
	End Class
#End Region
	''' <summary>
	''' This class holds the Request Message for the GetAgencyBalance API Service.
	''' </summary>
	<MessageContract(WrapperName:="GetAgencyBalance.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	''' <summary>
	''' This class holds the Response Message for the GetAgencyBalance API Service.
	''' </summary>
	<MessageContract(WrapperName:="GetAgencyBalance.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
