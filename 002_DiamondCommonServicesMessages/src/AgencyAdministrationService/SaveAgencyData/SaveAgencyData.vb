' Defines the payloads and message wrappers for saving agency data. RequestData sends one
' AgencyInfo, and ResponseData returns an OperationSuccessful flag.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.AgencyAdministration
Imports System.ServiceModel

Namespace AgencyAdministrationService.SaveAgencyData

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase
    ''' <summary>
    ''' A Nothing AgencyInfo is omitted from the message and arrives as Nothing.
    ''' </summary>
    <DataMember(Name:="AgencyInfo", EmitDefaultValue:=False)>
    Private m_AgencyInfo As AgencyInfo

    Public Property AgencyInfo() As AgencyInfo
      Get
        Return m_AgencyInfo
      End Get
      Set(ByVal value As AgencyInfo)
        m_AgencyInfo = value
      End Set
    End Property
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase
    ''' <summary>
    ''' False is not emitted, but a missing element reads back as False, so a failed save and an
    ''' absent flag look the same to the caller.
    ''' </summary>
    <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
    Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
      Get
        Return m_OperationSuccessful
      End Get
      Set(ByVal value As Boolean)
        m_OperationSuccessful = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="SaveAgencyData.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="SaveAgencyData.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
