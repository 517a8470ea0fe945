' Wraps one string payload in an InsObject-derived data contract. Writes to the property go
' through SetFieldValue. The three serialization callbacks let a blank value be left out of the
' serialized output while keeping m_Data as String.Empty in memory.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.RawData
	<Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReportData
        Inherits InsObject

#Region " Declarations "
		<DataMember(Name:="Data", EmitDefaultValue:=False)> Private m_Data As String = String.Empty
#End Region

#Region " Properties "
		Public Property Data() As String
			Get
				Return m_Data
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Data, value, "Data", True)
			End Set
		End Property
#End Region

#Region " Serialization "
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			' Blank or whitespace-only text becomes Nothing so that EmitDefaultValue:=False drops
			' the member from the output. OnSerializedMethod then puts String.Empty back, and
			' OnDeserializedMethod does the same when the member was missing from the payload.
			If String.IsNullOrWhiteSpace(m_Data) Then m_Data = Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			If m_Data Is Nothing Then m_Data = String.Empty

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			If m_Data Is Nothing Then m_Data = String.Empty

		End Sub
#End Region

	End Class
End Namespace
