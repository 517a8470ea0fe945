' Sends one claim control id to ask for the unit numbers of that claim.
Imports System.Runtime.Serialization

Namespace ClaimsService.GetUnitNumbersForClaim

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' A zero id is left out of the serialized message and arrives as 0.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

#End Region 'Fields

    Public Sub New()

    End Sub

#Region " Properties "

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal Value As Integer)
        m_ClaimControlId = Value
      End Set
    End Property

#End Region 'Properties

  End Class

End Namespace
