' Defines the WCF message contracts for loading a loss notice. The request sends an LnTypeSelect
' value. The response returns LossNoticeData together with its own LnTypeSelect member. Request
' and Response wrap these in named message wrappers. Members at their type default are not
' written.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNotice
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Public Instance Properties"

    <DataMember(Name:="LnTypeSelect", EmitDefaultValue:=False)> _
    Private m_LnTypeSelect As LnTypeSelect

    Public Property LnTypeSelect() As LnTypeSelect
      Get
        Return m_LnTypeSelect
      End Get
      Set(ByVal value As LnTypeSelect)
        m_LnTypeSelect = value
      End Set
    End Property

#End Region

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region "Public Instance Properties"

    <DataMember(Name:="LossNoticeData", EmitDefaultValue:=False)> _
    Private m_LossNoticeData As LossNoticeData
    ''' <summary>
    ''' A separate LnTypeSelect member in the response, serialized independently of the request's
    ''' one. It is omitted when at its default.
    ''' </summary>
    <DataMember(Name:="LnTypeSelect", EmitDefaultValue:=False)> _
    Private m_LnTypeSelect As LnTypeSelect

    Public Property LossNoticeData() As LossNoticeData
      Get
        ' Not lazily created, so this is Nothing when the response carried no LossNoticeData
        ' element.
        Return m_LossNoticeData
      End Get
      Set(ByVal value As LossNoticeData)
        m_LossNoticeData = value
      End Set
    End Property

    Public Property LnTypeSelect() As LnTypeSelect
      Get
        Return m_LnTypeSelect
      End Get
      Set(ByVal value As LnTypeSelect)
        m_LnTypeSelect = value
      End Set
    End Property

#End Region

  End Class


  <MessageContract(WrapperName:="LoadLossNotice.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class


  <MessageContract(WrapperName:="LoadLossNotice.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
