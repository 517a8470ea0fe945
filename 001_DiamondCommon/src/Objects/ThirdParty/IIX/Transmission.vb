' Records one exchange with the IIX service: the sent and received payloads and their dates, the
' account, product, transmission and environment type ids, the user, the status, and the license
' number and birth date it was made for. Each field maps to a column through DataField and to the
' wire through DataMember, and every setter goes through SetFieldValue. Create gives a new
' instance with both dates set to InsDateTime.Empty. The three serialization hooks keep the two
' payload strings out of the serialized form when blank and non-null in memory afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.SafeValue
Imports Diamond.Common.Enums.Settings

Namespace Objects.ThirdParty.IIX
	<Serializable()>
	<DataContract(Name:="IIXTransmission", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "IIXTransmission", "", "request_id")>
	<DataFieldMissing("added_date")>
	Public Class Transmission
		Inherits InsPolicyObject

#Region "Fields"

		''' <summary>
		''' With EmitDefaultValue False, any member below that holds its type's default (0, Nothing,
		''' the zero DateTime) is left out of the serialized output and is read back as that
		''' default.
		''' </summary>
		<DataField("iixaccount_id")>
		<DataMember(Name:="AccountId", EmitDefaultValue:=False)>
		Protected m_AccountId As Int32

		<DataField("packagepart_num")>
		<DataMember(Name:="PackagePartNumber", EmitDefaultValue:=False)>
		Protected m_PackagePartNumber As Int32

		<DataField("iixproducttype_id")>
		<DataMember(Name:="ProductTypeId", EmitDefaultValue:=False)>
		Protected m_ProductTypeId As Byte

		<DataField("received_data")>
		<DataMember(Name:="ReceivedData", EmitDefaultValue:=False)>
		Protected m_ReceivedData As String

		<DataField("received_date")>
		<DataMember(name:="ReceivedDate", EmitDefaultValue:=False)>
		Protected m_ReceivedDate As DateTime

		<DataField("request_id")>
		<DataMember(Name:="RequestId", EmitDefaultValue:=False)>
		Protected m_RequestId As Int32

		<DataField("sent_data")>
		<DataMember(Name:="SentData", EmitDefaultValue:=False)>
		Protected m_SentData As String

		<DataField("sent_date")>
		<DataMember(name:="SentDate", EmitDefaultValue:=False)>
		Protected m_SentDate As DateTime

		<DataField("thirdpartyenvironmenttype_id")>
		<DataMember(Name:="ThirdPartyEnvironmentTypeId", EmitDefaultValue:=False)>
		Protected m_ThirdPartyEnvironmentTypeId As Int32

		<DataField("iixtransmissiontype_id")>
		<DataMember(Name:="TransmissionTypeId", EmitDefaultValue:=False)>
		Protected m_TransmissionTypeId As Byte

		<DataField("users_id")>
		<DataMember(Name:="UserId", EmitDefaultValue:=False)>
		Protected m_UserId As Int32

		''' <summary>
		''' Private, unlike the other fields, so derived classes reach it only through
		''' ThirdPartyStatusId.
		''' </summary>
		<DataField("thirdpartystatus_id")>
		<DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
		Private m_ThirdPartyStatusId As Integer

		''' <summary>
		''' Starts as an empty string rather than Nothing, so DLN never returns Nothing on a new
		''' instance.
		''' </summary>
		<DataField("dln")>
		<DataMember(Name:="DLN", EmitDefaultValue:=False)>
		Protected m_DLN As String = String.Empty

		''' <summary>
		''' Starts at a fixed early date rather than the zero DateTime, so an unset birth date is
		''' not the default value and is still written when serialized.
		''' </summary>
		<DataField("birth_date")>
		<DataMember(Name:="BirthDate", EmitDefaultValue:=False)>
		Protected m_BirthDate As DateTime = #1/1/1800#

		''' <summary>
		''' Serialized, but it has no DataField attribute, so it has no column mapping here as the
		''' other fields do.
		''' </summary>
		<DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
		Protected m_DriverNum As IdValue

#End Region

#Region "Properties Access"

		Property AccountId As Int32
			Get
				Return m_AccountId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_AccountId, value, "AccountId", True)
			End Set
		End Property

		Property PackagePartNumber As Int32
			Get
				Return m_PackagePartNumber
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PackagePartNumber, value, "PackagePartNumber", True)
			End Set
		End Property

		Property ProductTypeId As Byte
			Get
				Return m_ProductTypeId
			End Get
			Set(value As Byte)
				SetFieldValue(Of Byte)(m_ProductTypeId, value, "ProductTypeId", True)
			End Set
		End Property

		Property ReceivedData As String
			Get
				Return m_ReceivedData
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ReceivedData, value, "ReceivedData", True)
			End Set
		End Property

		Property ReceivedDate As DateTime
			Get
				Return m_ReceivedDate
			End Get
			Set(value As DateTime)
				SetFieldValue(Of DateTime)(m_ReceivedDate, value, "ReceivedDate", True)
			End Set
		End Property

		Property RequestId As Int32
			Get
				Return m_RequestId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_RequestId, value, "RequestId", True)
			End Set
		End Property

		Property SentData As String
			Get
				Return m_SentData
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_SentData, value, "SentData", True)
			End Set
		End Property

		Property SentDate As DateTime
			Get
				Return m_SentDate
			End Get
			Set(value As DateTime)
				SetFieldValue(Of DateTime)(m_SentDate, value, "SentDate", True)
			End Set
		End Property

		Property ThirdPartyEnvironmentTypeId As Int32
			Get
				Return m_ThirdPartyEnvironmentTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_ThirdPartyEnvironmentTypeId, value, "ThirdPartyEnvironmentTypeId", True)
			End Set
		End Property

		Property TransmissionTypeId As Byte
			Get
				Return m_TransmissionTypeId
			End Get
			Set(value As Byte)
				SetFieldValue(Of Byte)(m_TransmissionTypeId, value, "TransmissionTypeId", True)
			End Set
		End Property

		Property UserId As Int32
			Get
				Return m_UserId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_UserId, value, "UserId", True)
			End Set
		End Property

		Property ThirdPartyStatusId As Int32
			Get
				Return m_ThirdPartyStatusId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
			End Set
		End Property

		Property DLN As String
			Get
				Return m_DLN
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_DLN, value, "DLN", True)
			End Set
		End Property

		Property BirthDate As DateTime
			Get
				Return m_BirthDate
			End Get
			Set(value As DateTime)
				SetFieldValue(Of DateTime)(m_BirthDate, value, "BirthDate", True)
			End Set
		End Property

#End Region

#Region "Properties Non-Access"

		''' <summary>
		''' Sets both dates to InsDateTime.Empty through their properties instead of leaving the
		''' zero DateTime. All other fields keep their initial values.
		''' </summary>
		Public Shared Function Create() As Transmission
			Dim output As New Transmission()
			output.ReceivedDate = InsDateTime.Empty
			output.SentDate = InsDateTime.Empty
			Return output
		End Function

#End Region

#Region "Properties Object"


		''' <summary>
		''' Gets or sets the driver number
		''' </summary>
		''' <value>the driver number of the risk</value>
		Property DriverNum As IdValue
			Get
				Return m_DriverNum
			End Get
			Set(value As IdValue)
				SetFieldValue(Of IdValue)(m_DriverNum, value, "DriverNum", True)
			End Set
		End Property

#End Region

		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' Blank or whitespace payloads become Nothing, so EmitDefaultValue False drops them
			' from the output; for example, a SentData of three spaces is not written at all.
			If String.IsNullOrWhiteSpace(m_ReceivedData) Then m_ReceivedData = Nothing
			If String.IsNullOrWhiteSpace(m_SentData) Then m_SentData = Nothing
		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			' Restores non-null strings once writing is done, so the three-space SentData from
			' above now reads as an empty string, not its original spaces.
			If m_ReceivedData Is Nothing Then m_ReceivedData = String.Empty
			If m_SentData Is Nothing Then m_SentData = String.Empty
		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Payloads absent from the input stay Nothing after reading, so they are turned into
			' empty strings and callers can read them without a null check.
			If m_ReceivedData Is Nothing Then m_ReceivedData = String.Empty
			If m_SentData Is Nothing Then m_SentData = String.Empty
		End Sub
	End Class
End Namespace
