' Holds one interface transmission record as a serializable table object: four integer keys, two
' InsDateTime stamps, a user id, status text, two flags, and export and import payloads as raw
' byte arrays and as plain strings. Each setter hands its field, the new value and the property
' name to the inherited SetFieldValue instead of assigning directly. Three data-contract hooks
' cooperate around serialization. Before writing, blank dates and status strings are switched to
' their nothing state. After writing, and again after reading, that nothing state is turned back
' into empty, so callers normally see empty values rather than Nothing.
Imports System
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects
	'***********************************************************************************************    
	''' <summary>
	''' Base class for Interface Transmission Table Object
	''' </summary>
	'***********************************************************************************************
	<Serializable>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class InsInterfaceTransmissionTableObject
		Inherits InsTableObject
		Implements IInsInterfaceTransmissionTableObject

#Region " Constructors "
#Region " Constructor - Public "
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New()
			MyBase.New()
		End Sub
#End Region
#End Region

#Region " Properties "
		''' <summary>
		''' The DataField text names the record's column, and DataMember gives the wire name. With
		''' EmitDefaultValue set to False, a PolicyId of 0 is left out of the serialized output
		''' entirely and reads back as 0.
		''' </summary>
		<DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Protected m_PolicyId As Integer

		''' <summary>
		''' This property and the three after it are Overridable, so a derived class can replace the
		''' accessor. The literal "PolicyId" passed to SetFieldValue is plain text, so keep it in
		''' step if the property is renamed.
		''' </summary>
		Public Overridable Property PolicyId As Integer Implements IInsInterfaceTransmissionTableObject.PolicyId
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_PolicyId, value, "PolicyId")
			End Set
		End Property

		<DataField("policyimage_num")>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Protected m_PolicyImageNum As Integer

		Public Overridable Property PolicyImageNum As Integer Implements IInsInterfaceTransmissionTableObject.PolicyImageNum
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The thirdpartytype_id  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("thirdpartytype_id")>
		<DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
		Protected m_ThirdPartyTypeId As Integer

		Public Overridable Property ThirdPartyTypeId As Integer Implements IInsInterfaceTransmissionTableObject.ThirdPartyTypeId
			Get
				Return m_ThirdPartyTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The thirdpartystatus_id  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("thirdpartystatus_id")>
		<DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
		Protected m_ThirdPartyStatusId As Integer

		Public Overridable Property ThirdPartyStatusId As Integer Implements IInsInterfaceTransmissionTableObject.ThirdPartyStatusId
			Get
				Return m_ThirdPartyStatusId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The sent_date  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("sent_date")>
		<DataMember(Name:="SentDate", EmitDefaultValue:=False)>
		Protected m_SentDate As InsDateTime

		''' <summary>
		''' SentDate and ReceivedDate are not Overridable. Their InsDateTime values are moved
		''' between an empty state and a nothing state by the serialization hooks below.
		''' </summary>
		Public Property SentDate As InsDateTime Implements IInsInterfaceTransmissionTableObject.SentDate
			Get
				Return m_SentDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_SentDate, value, "SentDate")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The received_date  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("received_date")>
		<DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
		Protected m_ReceivedDate As InsDateTime

		Public Property ReceivedDate As InsDateTime Implements IInsInterfaceTransmissionTableObject.ReceivedDate
			Get
				Return m_ReceivedDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_ReceivedDate, value, "ReceivedDate")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The users_id  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("users_id")>
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Protected m_UsersId As Integer

		Public Property UsersId As Integer Implements IInsInterfaceTransmissionTableObject.UsersId
			Get
				Return m_UsersId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_UsersId, value, "UsersId")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The status_code  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("status_code")>
		<DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
		Protected m_StatusCode As String = String.Empty

		Public Property StatusCode As String Implements IInsInterfaceTransmissionTableObject.StatusCode
			Get
				Return m_StatusCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_StatusCode, value, "StatusCode")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The status_message  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("status_message")>
		<DataMember(Name:="StatusMessage", EmitDefaultValue:=False)>
		Protected m_StatusMessage As String = String.Empty

		Public Property StatusMessage As String Implements IInsInterfaceTransmissionTableObject.StatusMessage
			Get
				Return m_StatusMessage
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_StatusMessage, value, "StatusMessage")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The is_system_generated  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("is_system_generated")>
		<DataMember(Name:="IsSystemGenerated", EmitDefaultValue:=False)>
		Protected m_IsSystemGenerated As Boolean

		Public Property IsSystemGenerated As Boolean Implements IInsInterfaceTransmissionTableObject.IsSystemGenerated
			Get
				Return m_IsSystemGenerated
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_IsSystemGenerated, value, "IsSystemGenerated")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The is_copied_forward  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("is_copied_forward")>
		<DataMember(Name:="IsCopiedForward", EmitDefaultValue:=False)>
		Protected m_IsCopiedForward As Boolean

		Public Property IsCopiedForward As Boolean Implements IInsInterfaceTransmissionTableObject.IsCopiedForward
			Get
				Return m_IsCopiedForward
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_IsCopiedForward, value, "IsCopiedForward")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The export_data  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("export_data")>
		<DataMember(Name:="ExportData", EmitDefaultValue:=False)>
		Protected m_ExportData As Byte()

		Public Property ExportData As Byte() Implements IInsInterfaceTransmissionTableObject.ExportData
			Get
				Return m_ExportData
			End Get
			Set(ByVal value As Byte())
				SetFieldValue(m_ExportData, value, "ExportData")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The import_data  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataField("import_data")>
		<DataMember(Name:="ImportData", EmitDefaultValue:=False)>
		Protected m_ImportData As Byte()

		Public Property ImportData As Byte() Implements IInsInterfaceTransmissionTableObject.ImportData
			Get
				Return m_ImportData
			End Get
			Set(ByVal value As Byte())
				SetFieldValue(m_ImportData, value, "ImportData")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''		The exported data xml as a string  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataMember(Name:="ExportDataUncompressed", EmitDefaultValue:=False)>
		Protected m_ExportDataUncompressed As String = String.Empty

		Public Property ExportDataUncompressed As String
			Get
				Return m_ExportDataUncompressed
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ExportDataUncompressed, value, "ExportDataUncompressed")
			End Set
		End Property

		''' -----------------------------------------------------------------------------
		''' <summary>
		'''   	The imported data as an uncompressed string  
		''' </summary>
		''' -----------------------------------------------------------------------------
		<DataMember(Name:="ImportDataUncompressed", EmitDefaultValue:=False)>
		Protected m_ImportDataUncompressed As String = String.Empty

		Public Property ImportDataUncompressed As String
			Get
				Return m_ImportDataUncompressed
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ImportDataUncompressed, value, "ImportDataUncompressed")
			End Set
		End Property

#Region " Serialization "
		''' <summary>
		''' Runs before the serializer reads the fields. Because every member uses EmitDefaultValue
		''' False, setting a blank value to Nothing drops it from the output instead of writing an
		''' empty element.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			'If SetToNothing() then property values are set to nothing and then serialized
			If Me.m_SentDate.IsEmpty = True Then
				' Only a date that reports IsEmpty is changed here; a populated date is written
				' unchanged.
				Me.m_SentDate.SetToNothing()
			End If

			'If SetToNothing() then property values are set to nothing and then serialized
			If Me.m_ReceivedDate.IsEmpty = True Then
				Me.m_ReceivedDate.SetToNothing()
			End If

			'If SetToNothing() then property values are set to nothing and then serialized
			If String.IsNullOrWhiteSpace(Me.m_StatusCode) Then
				' IsNullOrWhiteSpace also catches whitespace: a StatusCode of "   " becomes
				' Nothing, is omitted, and after OnSerializedMethod reads "" rather than "   ".
				Me.m_StatusCode = Nothing
			End If

			'If SetToNothing() then property values are set to nothing and then serialized
			If String.IsNullOrWhiteSpace(Me.m_StatusMessage) Then
				Me.m_StatusMessage = Nothing
			End If

		End Sub

		''' <summary>
		''' Runs after the output is written and undoes OnSerializingMethod on the live object. Any
		''' field added to one hook's list needs the matching entry here, or it stays Nothing after
		''' each serialization.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			'Reset to empty
			If Me.m_SentDate.IsNothing = True Then
				Me.m_SentDate.SetToEmpty()
			End If

			'Reset to empty
			If Me.m_ReceivedDate.IsNothing = True Then
				Me.m_ReceivedDate.SetToEmpty()
			End If

			'Reset to empty
			If Me.m_StatusCode Is Nothing Then
				Me.m_StatusCode = String.Empty
			End If

			'Reset to empty
			If Me.m_StatusMessage Is Nothing Then
				Me.m_StatusMessage = String.Empty
			End If

		End Sub

		''' <summary>
		''' The serializer creates the object without calling New or running field initializers.
		''' Every member that was left out of the input, including those dropped by
		''' OnSerializingMethod, arrives as Nothing and is set to empty here.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			'Deserialized value has to be empty
			If Me.m_SentDate.IsNothing = True Then
				' A date written in its nothing state comes back in that state, and here it
				' becomes empty again. The round trip therefore returns an empty date as empty.
				Me.m_SentDate.SetToEmpty()
			End If

			'Deserialized value has to be empty
			If Me.m_ReceivedDate.IsNothing = True Then
				Me.m_ReceivedDate.SetToEmpty()
			End If

			'Deserialized value has to be empty
			If Me.m_StatusCode Is Nothing Then
				Me.m_StatusCode = String.Empty
			End If

			'Deserialized value has to be empty
			If Me.m_StatusMessage Is Nothing Then
				Me.m_StatusMessage = String.Empty
			End If

		End Sub
#End Region
#End Region

	End Class

End Namespace
