' Returns a Financials object from the save operation. Unlike the transaction list response, the
' getter never creates one, so callers must allow for Nothing.
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.SaveFinancials

  <Global.System.Runtime.Serialization.DataContractAttribute()> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Properties "
    <Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Financials", EmitDefaultValue:=False)> _
    Private m_Financials As Financials
    Public Property Financials() As Financials
      Get
        Return Me.m_Financials
      End Get
      Set(ByVal Value As Financials)
        Me.m_Financials = Value
      End Set
    End Property

#End Region

  End Class
End Namespace
