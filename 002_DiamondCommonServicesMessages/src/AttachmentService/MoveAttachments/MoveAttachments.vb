' Defines the messages that carry a list of attachment ids together with an AttachmentLevelType
' and four claim numbers: the claim control id, claimant, feature and control vehicle. The
' response has no fields of its own. The four claim numbers are Protected and set through
' SetFieldValue, while the ids and the level type use plain assignment.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Attachments

Namespace AttachmentService.MoveAttachments
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Nothing array is omitted, but an empty array is still sent as an empty element, so the
		''' two reach the receiver differently.
		''' </summary>
		<DataMember(Name:="AttachmentIds", EmitDefaultValue:=False)> _
		Private m_AttachmentIds As Integer()
		''' <summary>
		''' AttachmentType here resolves through Diamond.Common.Enums.Attachments, the only
		''' attachment namespace this file imports. It is not the object class that
		''' SaveAttachmentType uses.
		''' </summary>
		<DataMember(Name:="AttachmentLevelType", EmitDefaultValue:=False)> _
		Private m_AttachmentLevelType As AttachmentType

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Protected m_ClaimControlId As Integer
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
		Protected m_ClaimantNum As Integer
		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
		Protected m_ClaimFeatureNum As Integer
		<DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
		Protected m_ClaimControlVehicleNum As Integer


		Public Property AttachmentIds() As Integer()
			Get
				Return m_AttachmentIds
			End Get
			Set(ByVal value As Integer())
				m_AttachmentIds = value
			End Set
		End Property

		Public Property AttachmentLevelType() As AttachmentType
			Get
				Return m_AttachmentLevelType
			End Get
			Set(ByVal value As AttachmentType)
				m_AttachmentLevelType = value
			End Set
		End Property

		''' <summary>
		''' Each of the four claim setters passes the field, the new value, the property name and
		''' True to SetFieldValue instead of assigning directly. Deserialization writes the field
		''' itself and does not go through this path.
		''' </summary>
		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
			End Set
		End Property
		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
			End Set
		End Property
		Public Property ClaimFeatureNum() As Integer
			Get
				Return m_ClaimFeatureNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
			End Set
		End Property
		Public Property ClaimControlVehicleNum() As Integer
			Get
				Return m_ClaimControlVehicleNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="MoveAttachments.Request")> _
	Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class
	<MessageContract(WrapperName:="MoveAttachments.Response")> _
	Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
