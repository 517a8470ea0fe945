' Defines the WCF messages for saving an agency's custom data item. The request sends the agency
' id, an IsEdit flag and the item. The response returns an item of the same type.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy.Agency
Imports System.ServiceModel

Namespace AdministrationService.SaveAgencyCustomData

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
      ' Initializations
    End Sub

    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    Private m_AgencyId As Integer
    Public Property AgencyId() As Integer
      Get
        Return m_AgencyId
      End Get
      Set(ByVal value As Integer)
        m_AgencyId = value
      End Set
    End Property

    ''' <summary>
    ''' False is left out of the message and read back as False on arrival.
    ''' </summary>
    <DataMember(Name:="IsEdit", EmitDefaultValue:=False)>
    Private m_IsEdit As Boolean
    Public Property IsEdit() As Boolean
      Get
        Return m_IsEdit
      End Get
      Set(ByVal value As Boolean)
        m_IsEdit = value
      End Set
    End Property


    ''' <summary>
    ''' A Nothing item is left out of the message, so a request without an item arrives with this
    ''' property set to Nothing.
    ''' </summary>
    <DataMember(Name:="AgencyCustomData", EmitDefaultValue:=False)>
    Private m_AgencyCustomData As AgencyCustomDataItem
    Public Property AgencyCustomData() As AgencyCustomDataItem
      Get
        Return m_AgencyCustomData
      End Get
      Set(ByVal value As AgencyCustomDataItem)
        m_AgencyCustomData = value
      End Set
    End Property

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' This member is serialized under the name SaveAgencyCustomData, which differs from the
    ''' request's AgencyCustomData. Both ends must use this name.
    ''' </summary>
    <DataMember(Name:="SaveAgencyCustomData", EmitDefaultValue:=False)>
    Private m_SaveAgencyCustomData As AgencyCustomDataItem
    Public Property SaveAgencyCustomData() As AgencyCustomDataItem
      Get
        Return m_SaveAgencyCustomData
      End Get
      Set(ByVal value As AgencyCustomDataItem)
        m_SaveAgencyCustomData = value
      End Set
    End Property

  End Class
  ''' <summary>
  ''' Request and Response wrap the data classes under dotted wrapper element names that match the
  ''' operation.
  ''' </summary>
  <MessageContract(WrapperName:="SaveAgencyCustomData.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class
  <MessageContract(WrapperName:="SaveAgencyCustomData.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
