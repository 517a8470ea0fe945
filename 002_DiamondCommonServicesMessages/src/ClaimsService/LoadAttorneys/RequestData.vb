' Carries the integer keys a caller sends to select which attorneys to load. Every key is a plain
' integer field behind a property that passes values straight through.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAttorneys

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' Each key in this group is omitted from the message when it is zero, so the receiver reads 0
    ''' for any key the caller left unset.
    ''' </summary>
    <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)>
    Private m_ClaimFirmId As Integer

    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Private m_ClaimantNum As Integer

    <DataMember(Name:="LitigationNum", EmitDefaultValue:=False)>
    Private m_LitigationNum As Integer

#End Region 'Fields

#Region " Properties "

    ''' <summary>
    ''' The properties only read and write the backing fields. The DataMember attributes sit on the
    ''' fields, so the wire names come from those attributes and not from the property names.
    ''' </summary>
    Public Property ClaimFirmId() As Integer
      Get
        Return m_ClaimFirmId
      End Get
      Set(ByVal Value As Integer)
        m_ClaimFirmId = Value
      End Set
    End Property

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
