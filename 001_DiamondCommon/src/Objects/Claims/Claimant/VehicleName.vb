' Names one vehicle for a claimant: its number within the claim control and its display text. It
' is serialized under the contract name ClaimantVehicleName and used as the item type of
' ClaimantData.Vehicles.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
	<Serializable>
	<DataContractAttribute(Name:="ClaimantVehicleName", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class VehicleName
		Inherits InsObject

#Region " Properties - Tables "
#End Region

#Region " Child Collections "
#End Region

#Region " Properties - Fields "

		''' <summary>
		''' The unique number of the vehicle within the claim control.
		''' </summary>
		<DataField("vntKey")>
		<DataMemberAttribute(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
		Protected m_ClaimControlVehicleNum As Integer

		''' <summary>
		''' What is displayed to the user in clues, the tree, reports, etc. 
		''' </summary>
		<DataField("vntText")>
		<DataMemberAttribute(Name:="DisplayName", EmitDefaultValue:=False)>
		Protected m_DisplayName As String

#End Region

#Region " Properties - Public "

		Public Property ClaimControlVehicleNum As Integer
			Get
				Return m_ClaimControlVehicleNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimControlVehicleNum, value, NameOf(ClaimControlVehicleNum), True)
			End Set
		End Property

		Public Property DisplayName As String
			Get
				Return m_DisplayName
			End Get
			Set(value As String)
				SetFieldValue(m_DisplayName, value, NameOf(DisplayName), True)
			End Set
		End Property

#End Region

#Region " Methods - Friend "

		''' <summary>
		''' A blank or whitespace-only DisplayName becomes Nothing here, so EmitDefaultValue False
		''' drops it from the output. OnSerializedMethod then restores String.Empty in memory.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			If String.IsNullOrWhiteSpace(m_DisplayName) Then
				m_DisplayName = Nothing
			End If

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			If m_DisplayName Is Nothing Then
				m_DisplayName = String.Empty
			End If

		End Sub

		''' <summary>
		''' DisplayName has no initialiser, so a new instance holds Nothing, but after
		''' deserialization an omitted value becomes String.Empty. For example, a name of two spaces
		''' is omitted when written and reads back as String.Empty.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			If m_DisplayName Is Nothing Then
				m_DisplayName = String.Empty
			End If

		End Sub

#End Region

	End Class
End Namespace
