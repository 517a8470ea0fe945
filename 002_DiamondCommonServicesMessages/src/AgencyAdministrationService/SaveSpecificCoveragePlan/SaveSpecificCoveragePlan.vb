' Defines the payloads and message wrappers for saving a specific coverage plan. RequestData sends
' an agency ID and one AgencyCoveragePlan, and ResponseData returns an OperationSuccessful flag.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.AgencyAdministration
Imports System.ServiceModel

Namespace AgencyAdministrationService.SaveSpecificCoveragePlan

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase
    <DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
    Private m_AgencyID As Integer
    ''' <summary>
    ''' A Nothing plan is not emitted and arrives as Nothing, and an agency ID of 0 is likewise
    ''' omitted and read back as 0.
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

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase
    ''' <summary>
    ''' False is not written to the message, and an absent element reads back as False, so failure
    ''' and omission look the same.
    ''' </summary>
    <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
    Private m_OperationSuccessful As Boolean

    Public Property OperationSuccessful() As Boolean
      Get
        Return m_OperationSuccessful
      End Get
      Set(value As Boolean)
        m_OperationSuccessful = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' The wrapper element names follow the operation name, so renaming them changes the message
  ''' shape that both ends expect.
  ''' </summary>
  <MessageContract(WrapperName:="SaveSpecificCoveragePlan.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="SaveSpecificCoveragePlan.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
