' Defines the WCF messages for ordering auto data prefill: the request carries a policy Image plus
' four option flags, and the response returns one ThirdPartyData object.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace ThirdPartyService.OrderAutoDataPrefill

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Each of the four Boolean options uses EmitDefaultValue:=False: only True values are written,
    ''' and a missing element deserializes to False.
    ''' </summary>
    <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)>
    Private m_BatchOrder As Boolean

    <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)>
    Private m_SaveRequest As Boolean

    ''' <summary>
    ''' Image resolves through the Imports of Diamond.Common.Objects.Policy. A Nothing image is left
    ''' out of the message.
    ''' </summary>
    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
    Private m_PolicyImage As Image

    <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
    Private m_SystemGenerated As Boolean

    <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)>
    Private m_RenewalPreProcess As Boolean

    Public Property BatchOrder() As Boolean
      Get
        Return m_BatchOrder
      End Get
      Set(ByVal value As Boolean)
        m_BatchOrder = value
      End Set
    End Property

    Public Property SaveRequest() As Boolean
      Get
        Return m_SaveRequest
      End Get
      Set(ByVal value As Boolean)
        m_SaveRequest = value
      End Set
    End Property

    Public Property PolicyImage() As Image
      Get
        Return m_PolicyImage
      End Get
      Set(ByVal value As Image)
        m_PolicyImage = value
      End Set
    End Property

    Public Property SystemGenerated() As Boolean
      Get
        Return m_SystemGenerated
      End Get
      Set(ByVal value As Boolean)
        m_SystemGenerated = value
      End Set
    End Property

    Public Property RenewalPreProcess() As Boolean
      Get
        Return m_RenewalPreProcess
      End Get
      Set(ByVal value As Boolean)
        m_RenewalPreProcess = value
      End Set
    End Property

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
    Private m_ThirdPartyData As Objects.ThirdParty.ThirdPartyData

    ''' <summary>
    ''' Returns Nothing when the response carried no data, because there is no lazy creation.
    ''' </summary>
    Public Property ThirdPartyData() As Objects.ThirdParty.ThirdPartyData
      Get
        Return m_ThirdPartyData
      End Get
      Set(ByVal value As Objects.ThirdParty.ThirdPartyData)
        m_ThirdPartyData = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="OrderAutoDataPrefill.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="OrderAutoDataPrefill.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
