' Carries the Financials object to be saved. There is no lazy creation, so an unassigned value
' stays Nothing and is left out of the message entirely.
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.SaveFinancials

  <System.Runtime.Serialization.DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region " Properties "
    <System.Runtime.Serialization.DataMember(Name:="Financials", EmitDefaultValue:=False)> _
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
