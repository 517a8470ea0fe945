' Defines the response data for the ParsePTTOOString message: a string array whose serialization
' hooks leave an empty array off the wire but never leave it Nothing in memory afterwards. Request
' and Response wrap their data types in the shared message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.ParsePTTOOString

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

    <DataMember(Name:="ParsedString", EmitDefaultValue:=False)>
    Private m_ParsedString As String()

    Public Property ParsedString As String()
      Get
        Return m_ParsedString
      End Get
      Set(value As String())
        m_ParsedString = value
      End Set
    End Property

    ''' <summary>
    ''' Before writing, an empty array is set to Nothing so EmitDefaultValue:=False drops the
    ''' element; for example {} is not sent, while {"A"} is sent unchanged.
    ''' </summary>
    <OnSerializing()> _
      Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If m_ParsedString IsNot Nothing AndAlso m_ParsedString.Count = 0 Then
				m_ParsedString = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after writing and turns Nothing back into an empty array, so a sender whose field
		''' was Nothing or {} holds {} afterwards.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_ParsedString Is Nothing Then
				m_ParsedString = New String() {}
			End If
		End Sub

		''' <summary>
		''' An omitted element arrives as Nothing, and this turns it into {}, so readers can loop
		''' over ParsedString without a null check.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_ParsedString Is Nothing Then
				m_ParsedString = New String() {}
			End If
		End Sub

  End Class

	<MessageContract(WrapperName:="ParsePTTOOString.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

  ''' <summary>
  ''' The Response class for the <see cref="ParsePTTOOString.Request">ParsePTTOOString.Request</see>.  
  ''' This class has the ResponseData which has the details.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ParsePTTOOString.Response")>
 Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
