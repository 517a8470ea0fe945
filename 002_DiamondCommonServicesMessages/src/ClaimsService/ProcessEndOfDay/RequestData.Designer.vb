Namespace ClaimsService.ProcessEndOfDay

  <Global.System.Runtime.Serialization.DataContractAttribute()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region " Properties "
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=False)> _
    Private m_PolicyId As Integer
    Public Property PolicyId() As Integer
      Get
        Return Me.m_PolicyId
      End Get
      Set(ByVal value As Integer)
        Me.m_PolicyId = value
      End Set
    End Property

#End Region

  End Class

End Namespace
