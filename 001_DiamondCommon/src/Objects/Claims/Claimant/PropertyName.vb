' Carries a claimant property's control number and display address as a serializable data
' contract, tagging each field with a data field name and passing each property write through the
' inherited SetFieldValue. The serialization hooks keep a blank address out of the output and give
' code an empty string instead of Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant
	<Serializable()> _
	<DataContract(Name:="ClaimantPropertyName", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class PropertyName
		Inherits InsObject

#Region " Class Data "
		<DataField("vntKey")>
		<DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)>
		Protected m_ClaimControlPropertyNum As Integer

		<DataField("vntText")>
		<DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
		Protected m_DisplayAddress As String

#End Region

#Region " Constructors "
		''' <summary>
		''' Default constructor
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region " Public Properties "
		Public Property ClaimControlPropertyNum() As Integer
			Get
				Return m_ClaimControlPropertyNum
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(Of Integer)(m_ClaimControlPropertyNum, Value, "ClaimControlPropertyNum", True)
			End Set
		End Property

		Public Property DisplayAddress() As String
			Get
				Return m_DisplayAddress
			End Get
			Set(ByVal Value As String)
				Me.SetFieldValue(Of String)(m_DisplayAddress, Value, "DisplayAddress", True)
			End Set
		End Property
#End Region

#Region " Serialization "
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' A whitespace-only address such as "  " becomes Nothing, so EmitDefaultValue omits
			' it; OnSerializedMethod then sets it to an empty string, so the original spaces are
			' lost.
			If String.IsNullOrWhiteSpace(m_DisplayAddress) Then
				m_DisplayAddress = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_DisplayAddress Is Nothing Then
				m_DisplayAddress = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A message without DisplayAddress leaves the field Nothing, so it becomes an empty
			' string here.
			If m_DisplayAddress Is Nothing Then
				m_DisplayAddress = String.Empty
			End If
		End Sub

#End Region
	End Class
End Namespace
