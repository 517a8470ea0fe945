' Defines the messages for loading TransUnion transmissions. The request names a policy id, a
' transmission id and a flag about decrypting and decompressing the import/export XML, and the
' response returns a TransUnionTransmission collection. Request and Response wrap these data
' classes through the generic message base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Namespace ThirdPartyService.LoadTransUnionTransmissions
<DataContract>
Public Class RequestData
	Inherits RequestDataBase

	''' <summary>
	''' Both integer ids drop out of the message when they are zero and read back as zero.
	''' </summary>
	<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
	''' <summary>
	''' EmitDefaultValue:=True means the flag is always written, False included. The True
	''' initializer only covers objects built with New, because a member that is absent from a
	''' message deserializes as False.
	''' </summary>
	<DataMember(Name:="DecryptDecompressImportExportXML", EmitDefaultValue:=True)> Private m_DecryptDecompressImportExportXML As Boolean = True
	<DataMember(Name:="TransUnionTransmissionId", EmitDefaultValue:=False)> Private m_TransUnionTransmissionId As Integer

  Property PolicyId() As Integer
	Get
	  Return m_PolicyId
	End Get
	Set
	  m_PolicyId = Value
	End Set
  End Property

	Property DecryptDecompressImportExportXML() As Boolean
		Get
			Return m_DecryptDecompressImportExportXML
		End Get
		Set
			m_DecryptDecompressImportExportXML = Value
		End Set
	End Property

	Property TransUnionTransmissionId() As Integer
		Get
			Return m_TransUnionTransmissionId
		End Get
		Set
			m_TransUnionTransmissionId = Value
		End Set
	End Property

End Class

<DataContract, KnownType(GetType(TransUnionTransmission))>
Public Class ResponseData
	Inherits ResponseDataBase

	''' <summary>
	''' The wire name is the singular TransUnionTransmission while the property name is plural, so a
	''' rename on either side would stop the collection from matching. There is no lazy creation, so
	''' a missing list reads as Nothing.
	''' </summary>
	<DataMember(Name:="TransUnionTransmission", EmitDefaultValue:=False)> Private m_TransUnionTransmissions As InsCollection(Of TransUnionTransmission)

  Property TransUnionTransmissions() As InsCollection(Of TransUnionTransmission)
	Get
	  Return m_TransUnionTransmissions
	End Get
	Set
	  m_TransUnionTransmissions = Value
	End Set
  End Property

  <OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

  End Sub

  <OnSerialized()>
   Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

  End Sub

  <OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

  End Sub

End Class


''' <summary>
''' Public request object for LoadTransUnionTransmissions
''' </summary>
<MessageContract(WrapperName:="TransUnionTransmissions.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="TransUnionTransmissions.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
