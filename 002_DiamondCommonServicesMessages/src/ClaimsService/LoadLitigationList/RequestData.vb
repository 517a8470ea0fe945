' Carries the claim control id and claimant number used to list that claimant's litigation
' records, each behind a pass-through property.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadLitigationList

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' Zero values are omitted from the message and read back as 0.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Private m_ClaimantNum As Integer

#End Region 'Fields

#Region " Properties "

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal Value As Integer)
        m_ClaimControlId = Value
      End Set
    End Property

    Public Property ClaimantNum() As Integer
      Get
        Return m_ClaimantNum
      End Get
      Set(ByVal Value As Integer)
        m_ClaimantNum = Value
      End Set
    End Property

#End Region 'Properties


  End Class

End Namespace
