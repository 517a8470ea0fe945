' Carries a StreamReader for ProcessISOClaimSearchErrorFileStreamReader under the member name
' "FileName". The three hooks replace a Nothing reader with StreamReader.Null before
' serialization, after it, and after deserialization.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ProcessISOClaimSearchErrorFileStreamReader
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The wire name "FileName" differs from the field name. Renaming the field alone leaves
		''' the contract unchanged, but renaming the member changes it.
		''' </summary>
		<DataMember(Name:="FileName", EmitDefaultValue:=False)>
		Private m_StreamReader As StreamReader = IO.StreamReader.Null

		Public Property StreamReader() As StreamReader
			Get
				Return m_StreamReader
			End Get
			Set(ByVal value As StreamReader)
				m_StreamReader = value
			End Set
		End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Called during serialization, before the object's field values are serialized. 
            If m_StreamReader Is Nothing Then
                m_StreamReader = IO.StreamReader.Null
            End If
        End Sub

        <OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
		End Sub

		''' <summary>
		''' Deserialization does not run the field initializer, so this hook is what turns an absent
		''' reader into StreamReader.Null on the receiving side.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_StreamReader Is Nothing Then
				m_StreamReader = IO.StreamReader.Null
			End If
		End Sub

	End Class

	<MessageContract(WrapperName:="ProcessISOClaimSearchErrorFileStreamReader.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
