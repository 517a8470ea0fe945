' Defines the WCF message contracts for loading tab settings. The request sends an LOBId, and the
' response returns one LOBTabs object. Request and Response wrap these in named message wrappers.
' An LOBId of 0 is not sent.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadTabSettings

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region " Instance Fields "
    'Public Instance Fields Declarations
    <DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
    Private m_LOBId As Integer

    'get Properties
    Public Property LOBId() As Integer
      Get
        Return m_LOBId
      End Get
      Set(ByVal Value As Integer)
        m_LOBId = Value
      End Set
    End Property

#End Region

  End Class

  <DataContract(), KnownType(GetType(LOBTabs))> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Instance Fields "
    'Public Instance Fields Declarations

    <DataMember(Name:="LOBTabs", EmitDefaultValue:=False)> _
    Private m_LOBTabs As LOBTabs

#End Region

#Region " Properties "

    Public Property LOBTabs() As LOBTabs
      Get
        ' Returns the stored LOBTabs or, when it is Nothing, for example after deserializing a
        ' response without that element, creates and stores an empty one. Callers never get
        ' Nothing.
        If Not Me.m_LOBTabs Is Nothing Then
          Return Me.m_LOBTabs
        Else
          Me.m_LOBTabs = New LOBTabs
          Return Me.m_LOBTabs
        End If
      End Get
      Set(ByVal Value As LOBTabs)
        Me.m_LOBTabs = Value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="LoadTabSettings.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadTabSettings.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
