' Describes a phone carrier type as a table object with a description, a numeric id and an SMS
' gateway string. Each setter routes through the inherited SetFieldValue2. A debugger display
' property joins the description and gateway into one line. The class has no serialization hooks,
' so string members omitted from the output come back as Nothing.
Imports System
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Diagnostics

Namespace Objects
	''' -----------------------------------------------------------------------------
	''' Project	 : Diamond.Common.Objects
	''' Class	 : Data.PhoneCarrierType
	''' 
	''' -----------------------------------------------------------------------------
	''' <summary>
	''' Phone number carrier type object
	''' </summary>
	''' -----------------------------------------------------------------------------
	<Serializable()> <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Diamond", "PhoneCarrierType", "", "phonecarriertype_id")> _
	<DataFieldMissing("added_date")> _
	<DebuggerDisplay("{DebuggerDisplayValue,nq}")> _
	Public Class PhoneCarrierType
		Inherits InsTableObject

#Region " Constructors "

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Public Constructor
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region " Properties "

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   The description for the phone number carrier type
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		Public Property Description() As String
			Get
				Return Me.m_Description
			End Get
			Set(ByVal value As String)
				' The property name text given to SetFieldValue2 must be kept matching the
				' property if it is renamed.
				Me.SetFieldValue2(Me.m_Description, value, "Description")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   The unique identifier for the specific phone number carrier type
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("phonecarriertype_id")> _
		<DataMember(Name:="PhoneCarrierTypeId", EmitDefaultValue:=False)> _
		Protected m_PhoneCarrierTypeId As Int32

		''' <summary>
		''' The id is an ordinary read/write property; 0 is the Int32 default and is not emitted.
		''' </summary>
		Public Property PhoneCarrierTypeId() As Int32
			Get
				Return Me.m_PhoneCarrierTypeId
			End Get
			Set(ByVal value As Int32)
				Me.SetFieldValue2(Me.m_PhoneCarrierTypeId, value, "PhoneCarrierTypeId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   The phone number gateway, this value is used for sending text messages to devices
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("sms_gateway")> _
		<DataMember(Name:="SMSGateway", EmitDefaultValue:=False)> _
		Protected m_SMSGateway As String

		''' <summary>
		''' The gateway is stored and returned as given, with no checks on its format.
		''' </summary>
		Public Property SMSGateway() As String
			Get
				Return Me.m_SMSGateway
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue2(Me.m_SMSGateway, value, "SMSGateway")
			End Set
		End Property

#End Region

#Region " Debug "
		''' <summary>
		''' DebuggerDisplay with nq shows this text without quotes. For example, a Description of
		''' "Alpha" and an SMSGateway of "gw" show as Alpha, gw. A Nothing Description is formatted
		''' as empty text, giving ", gw".
		''' </summary>
		Private ReadOnly Property DebuggerDisplayValue As String
			Get
				Return String.Format("{0}, {1}", Me.Description, Me.SMSGateway)
			End Get
		End Property
#End Region

	End Class
End Namespace
