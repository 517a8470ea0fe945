' Carries the claim control id, claimant number and litigation number that identify one litigation
' record to load, each in a plain integer field.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadLitigation

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' A key left at zero is omitted from the message and arrives as 0.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Private m_ClaimantNum As Integer

    <DataMember(Name:="LitigationNum", EmitDefaultValue:=False)>
    Private m_LitigationNum As Integer

#End Region 'Fields

#Region " Properties "

    ''' <summary>
    ''' These properties are pass-throughs. The wire names come from the DataMember attributes on
    ''' the fields, not from the property names.
    ''' </summary>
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

    Public Property LitigationNum() As Integer
      Get
        Return m_LitigationNum
      End Get
      Set(ByVal Value As Integer)
        m_LitigationNum = Value
      End Set
    End Property

#End Region 'Properties


  End Class

End Namespace
