' Message types for triggering a print. RequestData identifies a policy, a policy image number and
' a billing account, and adds a PrintEvent enum value, a print reason id, a SupressPrint flag and
' a billing activity type id. ResponseData returns a success flag, a print process id and a
' PrintGUID string. Request and Response bind these data classes to WCF message contracts by
' wrapper name. Members skip default values when serialized, so zero ids, False flags and Nothing
' strings are absent from the message and read back as those same defaults.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel

Namespace BillingService.TriggerPrint

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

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

		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Int32
		Public Property [BillingAccountId] As Int32
			Get
				Return Me.m_BillingAccountId
			End Get
			Set(ByVal value As Int32)
				Me.m_BillingAccountId = value
			End Set
		End Property

		''' <summary>
		''' An enum member is omitted when it holds the enum's zero value, so that value reaches the
		''' service only as a default, never written out.
		''' </summary>
		<DataMember(Name:="PrintEvent", EmitDefaultValue:=False)> Private m_PrintEvent As Common.Enums.Printing.PrintEvent
		Public Property [PrintEvent] As Common.Enums.Printing.PrintEvent
			Get
				Return Me.m_PrintEvent
			End Get
			Set(ByVal value As Common.Enums.Printing.PrintEvent)
				Me.m_PrintEvent = value
			End Set
		End Property

		<DataMember(Name:="PrintReasonId", EmitDefaultValue:=False)> Private m_PrintReasonId As Int32
		Public Property [PrintReasonId] As Int32
			Get
				Return Me.m_PrintReasonId
			End Get
			Set(ByVal value As Int32)
				Me.m_PrintReasonId = value
			End Set
		End Property

		''' <summary>
		''' Only True is ever written, so False and unset look the same to the service.
		''' </summary>
		<DataMember(Name:="SupressPrint", EmitDefaultValue:=False)> Private m_SupressPrint As Boolean
		Public Property [SupressPrint] As Boolean
			Get
				Return Me.m_SupressPrint
			End Get
			Set(ByVal value As Boolean)
				Me.m_SupressPrint = value
			End Set
		End Property

		<DataMember(Name:="BillingActivityTypeId", EmitDefaultValue:=False)> Private m_BillingActivityTypeId As Int32
		Public Property [BillingActivityTypeId] As Int32
			Get
				Return Me.m_BillingActivityTypeId
			End Get
			Set(ByVal value As Int32)
				Me.m_BillingActivityTypeId = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.TriggerPrint

	<DataContract()>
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
		''' A print process id of 0 is not sent and reads back as 0.
		''' </summary>
		<DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)> Private m_PrintProcessId As Int32
		Public Property [PrintProcessId] As Int32
			Get
				Return Me.m_PrintProcessId
			End Get
			Set(ByVal value As Int32)
				Me.m_PrintProcessId = value
			End Set
		End Property

		''' <summary>
		''' Nothing is omitted, but an empty string is not the default value for String, so it is
		''' written.
		''' </summary>
		<DataMember(Name:="PrintGUID", EmitDefaultValue:=False)> Private m_PrintGUID As String
		Public Property [PrintGUID] As String
			Get
				Return Me.m_PrintGUID
			End Get
			Set(ByVal value As String)
				Me.m_PrintGUID = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.TriggerPrint

	<MessageContract(WrapperName:="TriggerPrint.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.TriggerPrint

	<MessageContract(WrapperName:="TriggerPrint.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
