' Request body for validating a claim-control property, carrying one ClaimControlProperty. The
' getter does not create one, so the property stays Nothing until assigned, and a Nothing value is
' left out of the message.
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.ValidateClaimControlProperty

  <DataContract(Name:="RequestData", [Namespace]:=InsConstants.Ralrolor)> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Private Members"

    <DataMember(Name:="ClaimControlProperty", EmitDefaultValue:=False)> _
    Private m_ClaimControlProperty As ClaimControlProperty

#End Region

#Region "Public Properties"

    Public Property ClaimControlProperty() As ClaimControlProperty
      Get
        Return Me.m_ClaimControlProperty
      End Get
      Set(ByVal value As ClaimControlProperty)
        Me.m_ClaimControlProperty = value
      End Set
    End Property

#End Region

  End Class

End Namespace
