' Holds a policy id, an image number and a unit number, plus the names of a parent's unit-number
' property and field. It exposes these through the IInsPolicyObject and IObjWithUnitNum
' interfaces. The serialization callbacks leave the two names out of the data contract when blank
' and keep them as empty strings in memory afterwards.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces

Namespace Objects
	<Serializable(), DataContract()>
	Public Class InsObjectKeys
		Inherits InsObject
		Implements Interfaces.IObjWithUnitNum, Interfaces.IInsPolicyObject

		''' <summary>
		''' The names are stored as given; Nothing stays Nothing until a serialization callback
		''' runs.
		''' </summary>
		Public Sub New(
			ByVal policyId As Integer,
			ByVal policyImageNum As Integer,
			ByVal unitNum As IdValue,
			ByVal unitNumPropertyname As String,
			ByVal unitNumFieldName As String)

			m_PolicyId = policyId
			m_PolicyImageNum = policyImageNum
			m_UnitNum = unitNum
			m_UnitNumPropertyName = unitNumPropertyname
			m_UnitNumFieldName = unitNumFieldName

		End Sub

		''' <summary>
		''' Nothing lets EmitDefaultValue False drop the names from the output. OnSerialized then
		''' restores empty strings, so a whitespace-only name comes back as an empty string, not as
		''' its original text.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' Blank names are written as null.
			If String.IsNullOrWhiteSpace(m_UnitNumPropertyName) Then m_UnitNumPropertyName = Nothing
			If String.IsNullOrWhiteSpace(m_UnitNumFieldName) Then m_UnitNumFieldName = Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_UnitNumPropertyName Is Nothing Then m_UnitNumPropertyName = String.Empty
			If m_UnitNumFieldName Is Nothing Then m_UnitNumFieldName = String.Empty
		End Sub

		''' <summary>
		''' A name missing from the input is never set by the serializer, so it becomes an empty
		''' string here. ParentUnitNumPropertyName and ParentUnitNumFieldName therefore return an
		''' empty string after a round trip.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_UnitNumPropertyName Is Nothing Then m_UnitNumPropertyName = String.Empty
			If m_UnitNumFieldName Is Nothing Then m_UnitNumFieldName = String.Empty
		End Sub

#Region "Interface Implementations"
#Region "IInsPolicyObject"

		''' <summary>
		''' EmitDefaultValue False omits a zero id or image number. Reading back gives zero again,
		''' so the value survives the round trip.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		Public Property PolicyId As Integer Implements Interfaces.IInsPolicyObject.PolicyId
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum As Integer Implements Interfaces.IInsPolicyObject.PolicyImageNum
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

#End Region

#Region "IObjWithUnitNum"
		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
		Private m_UnitNum As IdValue
		<DataMember(Name:="UnitNumPropertyName", EmitDefaultValue:=False)>
		Protected m_UnitNumPropertyName As String
		<DataMember(Name:="UnitNumFieldName", EmitDefaultValue:=False)>
		Protected m_UnitNumFieldName As String

		Public Property UnitNum As IdValue Implements IObjWithUnitNum.UnitNum
			Get
				Return m_UnitNum
			End Get
			Set(ByVal value As IdValue)
				m_UnitNum = value
			End Set
		End Property

		Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
			Return m_UnitNumPropertyName
		End Function

		Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
			Return m_UnitNumFieldName
		End Function

#End Region
#End Region

	End Class
End Namespace
