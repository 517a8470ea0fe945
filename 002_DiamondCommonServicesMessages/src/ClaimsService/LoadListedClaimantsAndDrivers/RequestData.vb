' Carries the claim control id and the policy keys a caller sends to select the listed claimants
' and drivers. Every value is a plain integer field behind a pass-through property.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadListedClaimantsAndDrivers

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' Each key is omitted from the message when it is zero, and the receiver reads 0 in that case.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    ''' <summary>
    ''' The policy keys travel alongside the claim id. The properties below only pass values through
    ''' to these fields, and the wire names come from the DataMember attributes rather than the
    ''' property names.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer

    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Private m_PackagePartNum As Integer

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

    Public Property PolicyId() As Integer
      Get
        Return m_PolicyId
      End Get
      Set(ByVal Value As Integer)
        m_PolicyId = Value
      End Set
    End Property

    Public Property PolicyImageNum() As Integer
      Get
        Return m_PolicyImageNum
      End Get
      Set(ByVal Value As Integer)
        m_PolicyImageNum = Value
      End Set
    End Property

    Public Property PackagePartNum() As Integer
      Get
        Return m_PackagePartNum
      End Get
      Set(ByVal Value As Integer)
        m_PackagePartNum = Value
      End Set
    End Property

#End Region 'Properties


  End Class

End Namespace
