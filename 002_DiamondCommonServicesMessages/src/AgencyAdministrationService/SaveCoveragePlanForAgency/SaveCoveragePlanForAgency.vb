' Defines the payloads and message wrappers for saving a coverage plan against an agency.
' RequestData carries an agency ID and one AgencyCoveragePlan, while ResponseData declares no
' members of its own beyond ResponseDataBase.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.AgencyAdministration
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace AgencyAdministrationService.SaveCoveragePlanForAgency

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
    <DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
    Private m_AgencyID As Integer
    ''' <summary>
    ''' A Nothing plan is omitted from the message and arrives as Nothing.
    ''' </summary>
    <DataMember(Name:="AgencyCoveragePlan", EmitDefaultValue:=False)>
    Private m_AgencyCoveragePlan As AgencyCoveragePlan

    Public Property AgencyID() As Integer
      Get
        Return m_AgencyID
      End Get
      Set(ByVal value As Integer)
        m_AgencyID = value
      End Set
    End Property

    Public Property AgencyCoveragePlan() As AgencyCoveragePlan
      Get
        Return m_AgencyCoveragePlan
      End Get
      Set(ByVal value As AgencyCoveragePlan)
        m_AgencyCoveragePlan = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Any result reaches the caller only through members inherited from ResponseDataBase.
  ''' </summary>
  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

  End Class

  ''' <summary>
  ''' The wrapper names are the operation name followed by .Request or .Response, the same pattern
  ''' used by the other operations.
  ''' </summary>
  <MessageContract(WrapperName:="SaveCoveragePlanForAgency.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="SaveCoveragePlanForAgency.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
