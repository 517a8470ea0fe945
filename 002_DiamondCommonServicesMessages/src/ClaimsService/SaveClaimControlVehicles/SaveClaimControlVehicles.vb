' Message contract that saves the vehicles of one claim control record. The request carries the
' claim control id, the vehicle collection, the number of the vehicle being edited and a
' CalledFromFNOL flag. The reply returns a Success flag, the vehicle collection and any coverage
' issues. KnownType attributes register ClaimControlVehicle and ClaimCoverageIssue so the
' serializer can place them inside the generic collections. None of the collection properties here
' create an empty list on demand, so each can be Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.SaveClaimControlVehicles
	<DataContract()> <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlVehicle))> Public Class RequestData
		Inherits RequestDataBase
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
		''' <summary>
		''' The getter returns Nothing whenever the collection was not assigned or was absent from
		''' the message, so readers must check before iterating.
		''' </summary>
		<DataMember(Name:="ClaimControlVehicles", EmitDefaultValue:=False)> Private m_ClaimControlVehicles As InsCollection(Of ClaimControlVehicle)
		''' <summary>
		''' Zero is omitted and read back as zero, so a vehicle number of zero cannot be told apart
		''' from an unset value.
		''' </summary>
		<DataMember(Name:="EditingClaimControlVehicleNum", EmitDefaultValue:=False)> Private m_EditingClaimControlVehicleNum As Int32
		''' <summary>
		''' Only a True value travels; False is omitted and arrives as False.
		''' </summary>
		<DataMember(Name:="CalledFromFNOL", EmitDefaultValue:=False)> Private m_CalledFromFNOL As Boolean

		Public Property ClaimControlId As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal Value As Int32)
				m_ClaimControlId = Value
			End Set
		End Property

		Public Property ClaimControlVehicles As InsCollection(Of ClaimControlVehicle)
			Get
				Return m_ClaimControlVehicles
			End Get
			Set(ByVal Value As InsCollection(Of ClaimControlVehicle))
				m_ClaimControlVehicles = Value
			End Set
		End Property

		Public Property EditingClaimControlVehicleNum() As Int32
			Get
				Return m_EditingClaimControlVehicleNum
			End Get
			Set(ByVal Value As Int32)
				m_EditingClaimControlVehicleNum = Value
			End Set
		End Property

		Public Property CalledFromFNOL As Boolean
			Get
				Return m_CalledFromFNOL
			End Get
			Set(Value As Boolean)
				m_CalledFromFNOL = Value
			End Set
		End Property

#Region " Data Serialization Methods "
		''' <summary>
		''' The serializer calls these hooks before writing, after writing and after reading; at
		''' present they leave every field as it is.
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
	<DataContract> <KnownType(GetType(ClaimControlVehicle)), KnownType(GetType(Objects.Claims.ClaimCoverageIssue))> Public Class ResponseData
		Inherits ResponseDataBase
		''' <summary>
		''' An unsuccessful save is sent as an absent member, since False is the default and is not
		''' written.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		<DataMember(Name:="ClaimControlVehicles", EmitDefaultValue:=False)> Private m_ClaimControlVehicles As InsCollection(Of ClaimControlVehicle)
		''' <summary>
		''' Coverage issues come back in their own collection. Like the vehicle list, it is Nothing
		''' on the receiving side when the member was not sent.
		''' </summary>
		<DataMember(Name:="CoverageIssues", EmitDefaultValue:=False)> Private m_CoverageIssues As InsCollection(Of Objects.Claims.ClaimCoverageIssue)

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

		Public Property ClaimControlVehicles As InsCollection(Of ClaimControlVehicle)
			Get
				Return m_ClaimControlVehicles
			End Get
			Set(ByVal Value As InsCollection(Of ClaimControlVehicle))
				m_ClaimControlVehicles = Value
			End Set
		End Property

		Public Property CoverageIssues As InsCollection(Of Objects.Claims.ClaimCoverageIssue)
			Get
				Return m_CoverageIssues
			End Get
			Set(value As InsCollection(Of Objects.Claims.ClaimCoverageIssue))
				m_CoverageIssues = value
			End Set
		End Property

#Region " Data Serialization Methods "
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
	<MessageContract(WrapperName:="SaveClaimControlVehicles.Request")> Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="SaveClaimControlVehicles.Response")> Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
