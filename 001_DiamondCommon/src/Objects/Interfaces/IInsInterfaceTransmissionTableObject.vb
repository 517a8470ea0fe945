' An insurance object for one transmission record, keyed by policy id and image number and tied to
' a third-party type and status id. It records sent and received times, the user, a status code
' and message, and system-generated and copied-forward flags. Its export and import payloads are
' held as raw bytes.
Namespace Objects.Interfaces
	''' <summary>
	''' This interface is the _Base class for objects within the interface_transmissionTable object.
	''' </summary>
	Public Interface IInsInterfaceTransmissionTableObject
		Inherits IInsObject

#Region " Properties "
		Property PolicyId() As Integer
		Property PolicyImageNum() As Integer
		Property ThirdPartyTypeId() As Integer
		Property ThirdPartyStatusId() As Integer
		Property SentDate() As InsDateTime
		Property ReceivedDate() As InsDateTime
		Property UsersId() As Integer
		Property StatusCode() As String
		Property StatusMessage() As String
		Property IsSystemGenerated() As Boolean
		Property IsCopiedForward() As Boolean
		Property ExportData() As Byte()
        Property ImportData() As Byte()
#End Region

	End Interface
End Namespace
