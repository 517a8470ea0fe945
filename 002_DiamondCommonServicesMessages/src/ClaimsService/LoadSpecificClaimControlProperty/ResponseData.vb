' Returns one loaded claim control property to the caller, together with a Success flag. The
' serializer reads and writes both backing fields directly.
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadSpecificClaimControlProperty

  ''' <summary>
  ''' KnownType registers ClaimControlProperty with the data contract serializer for this response.
  ''' </summary>
  <Global.System.Runtime.Serialization.DataContractAttribute()> _
  <Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(ClaimControlProperty))> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Properties "
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlProperty", EmitDefaultValue:=False)> _
    Private m_ClaimControlProperty As ClaimControlProperty
    Public Property ClaimControlProperty() As ClaimControlProperty
      Get
        Return m_ClaimControlProperty
      End Get
      Set(ByVal value As ClaimControlProperty)
        m_ClaimControlProperty = value
      End Set
    End Property

    ''' <summary>
    ''' With EmitDefaultValue off, False is left out of the message. The receiver's field defaults
    ''' to False anyway, so only True is ever sent.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> _
    Private m_Success As Boolean
    Public Property Success() As Boolean
      Get
        Return Me.m_Success
      End Get
      Set(ByVal value As Boolean)
        Me.m_Success = value
      End Set
    End Property
#End Region


  End Class

End Namespace
