' Request and response for an ISO update run: the request carries raw record strings, a
' validate-only flag, a lookup source type and a file name, and the response reports success plus
' the failed records with their validation details. The serialization hooks on RequestData and
' ErrorRecordInformation keep blank strings and empty arrays out of the outgoing message, then put
' empty values back. As a result, these fields read as non-Nothing on both sender and receiver
' after a serialization pass.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.VehicleInfoLookupType
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace VinService.ProcessIsoUpdate
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="Records", EmitDefaultValue:=False)> Private m_Records() As String
		<DataMember(Name:="ValidateOnly", EmitDefaultValue:=False)> Private m_ValidateOnly As Boolean
		<DataMember(Name:="Type", EmitDefaultValue:=False)> Private m_Type As VehicleInfoLookupType
		<DataMember(Name:="FileName", EmitDefaultValue:=False)> Private m_FileName As String

		Public Property Records() As String()
			Get
				Return m_Records
			End Get
			Set
				m_Records = Value
			End Set
		End Property

		Public Property ValidateOnly() As Boolean
			Get
				Return m_ValidateOnly
			End Get
			Set
				m_ValidateOnly = Value
			End Set
		End Property

		Public Property Type() As VehicleInfoLookupType
			Get
				Return m_Type
			End Get
			Set
				m_Type = Value
			End Set
		End Property

		Public Property FileName() As String
			Get
				Return m_FileName
			End Get
			Set
				m_FileName = Value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Runs before the message is written: a whitespace-only name such as "  " becomes
			' Nothing, so EmitDefaultValue False leaves the element out instead of sending blanks.
			If String.IsNullOrWhiteSpace(m_FileName) Then
				m_FileName = Nothing
			End If

			' An empty array is not a default value and would be written as an empty element, so
			' it is nulled to be left out as well.
			If (m_Records IsNot Nothing) AndAlso (m_Records.Count = 0) Then
				m_Records = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_FileName Is Nothing Then
				m_FileName = String.Empty
			End If

			If m_Records Is Nothing Then
				m_Records = New String() {}
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Omitted elements arrive as Nothing, and data contract deserialization runs no
			' constructor or initializer, so missing values become String.Empty and an empty array
			' here.
			If m_FileName Is Nothing Then
				m_FileName = String.Empty
			End If

			If m_Records Is Nothing Then
				m_Records = New String() {}
			End If
		End Sub

	End Class

	<DataContract()>
	<KnownType(GetType(ErrorRecordInformation))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The wire name OperationSuccessful differs from the property name Successful; False is
		''' not written and reads back as False.
		''' </summary>
		<DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_Successful As Boolean
		<DataMember(Name:="ErrorRecords", EmitDefaultValue:=False)> Private m_ErrorRecords As InsCollection(Of ErrorRecordInformation)

		Public Property Successful() As Boolean
			Get
				Return m_Successful
			End Get
			Set
				m_Successful = Value
			End Set
		End Property

		''' <summary>
		''' Creates the collection on first read, so readers never get Nothing even when a response
		''' arrives without ErrorRecords. A Nothing assigned through the setter is omitted if the
		''' response is sent before the next read.
		''' </summary>
		Public Property ErrorRecords() As InsCollection(Of ErrorRecordInformation)
			Get
				If m_ErrorRecords Is Nothing Then
					m_ErrorRecords = New InsCollection(Of ErrorRecordInformation)
				End If
				Return m_ErrorRecords
			End Get
			Set
				m_ErrorRecords = Value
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

	<DataContract()>
	Public Class ErrorRecordInformation
		Inherits InsObject

		<DataMember(Name:="Data", EmitDefaultValue:=False)> Private m_Data As String
		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As DiamondValidation

		Public Property Data() As String
			Get
				Return m_Data
			End Get
			Set
				m_Data = Value
			End Set
		End Property

		''' <summary>
		''' Read-only and created on first read; deserialization fills the private field directly,
		''' so an incoming value needs no setter.
		''' </summary>
		Public ReadOnly Property DiamondValidation() As DiamondValidation
			Get
				If m_DiamondValidation Is Nothing Then
					m_DiamondValidation = New DiamondValidation()
				End If
				Return m_DiamondValidation
			End Get
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Same blank-to-Nothing and back-to-empty round trip as in RequestData, applied to
			' Data.
			If String.IsNullOrWhiteSpace(m_Data) Then
				m_Data = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Data Is Nothing Then
				m_Data = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Data Is Nothing Then
				m_Data = String.Empty
			End If
		End Sub
	End Class

	<MessageContract(WrapperName:="ProcessIsoUpdate.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="ProcessIsoUpdate.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
