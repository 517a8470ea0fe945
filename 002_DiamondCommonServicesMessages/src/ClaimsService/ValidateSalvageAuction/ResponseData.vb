' Response body for salvage-auction validation, reporting only a Success flag. Its three
' serialization callbacks are empty.
Namespace ClaimsService.ValidateSalvageAuction

 <DataContract(Name:="ResponseData", [Namespace]:=InsConstants.Ralrolor)> _
 Public Class ResponseData
  Inherits ResponseDataBase

#Region "Private Members"

  ''' <summary>
  ''' False is the Boolean default, so a False result is not written to the message and the receiver
  ''' reads False from the missing member.
  ''' </summary>
  <DataMember(Name:="Success", EmitDefaultValue:=False)> _
  Private m_Success As Boolean

#End Region

#Region "Public Properties"

  Public Property Success() As Boolean
    Get
      Return Me.m_Success
    End Get
    Set(ByVal value As Boolean)
      Me.m_Success = value
    End Set
  End Property

#End Region

#Region " Serialization "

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

End Namespace
