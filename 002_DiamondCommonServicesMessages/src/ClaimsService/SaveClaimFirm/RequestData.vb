' Carries the Firm object to save.
Imports System.Runtime.Serialization
Namespace ClaimsService.SaveClaimFirm
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region "Fields"

    ''' <summary>
    ''' The field starts as a new Firm, but the setter accepts Nothing, after which the getter
    ''' returns Nothing.
    ''' </summary>
    <DataMember(Name:="Firm", EmitDefaultValue:=False)>
    Private m_Firm As New Objects.Claims.Claimant.Firm

#End Region

#Region "Properties"
    Public Property Firm() As Objects.Claims.Claimant.Firm
      Get
        Return m_Firm
      End Get
      Set(ByVal Value As Objects.Claims.Claimant.Firm)
        m_Firm = Value
      End Set
    End Property

#End Region

  End Class
End Namespace
