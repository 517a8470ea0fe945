' Carries an agency id to the service and a collection of AgencyQueue back, as WCF data and
' message contracts. Request and Response wrap the data classes in named messages through the
' generic base classes. A 0 id and a Nothing collection are not written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyWorkflowQueues

  <DataContract()> _
  Public Class RequestData

    Inherits RequestDataBase

#Region "Data Members"

    ''' <summary>
    ''' An AgencyId of 0 is not written, and a missing element is read as 0.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Private m_AgencyId As Integer

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

    Public Property AgencyId() As Integer
      Get
        Return m_AgencyId
      End Get
      Set(ByVal value As Integer)
        m_AgencyId = value
      End Set
    End Property

#End Region

  End Class

  ''' <summary>
  ''' KnownType registers AgencyQueue for the items of the response collection.
  ''' </summary>
  <DataContract(), KnownType(GetType(AgencyQueue))>
  Public Class ResponseData

    Inherits ResponseDataBase

#Region "Data Members"

    <DataMember(Name:="AgencyWorkflowQueues", EmitDefaultValue:=False)> _
    Private m_AgencyWorkflowQueuesCollection As InsCollection(Of AgencyQueue)

#End Region

#Region "Constructors"
#End Region


#Region "Properties"
    ''' <summary>
    ''' Returns Nothing until a collection is assigned or received, so callers must check before
    ''' looping over it.
    ''' </summary>
    Public Property AgencyWorkflowQueues() As InsCollection(Of AgencyQueue)
      Get
        Return m_AgencyWorkflowQueuesCollection
      End Get
      Set(ByVal value As InsCollection(Of AgencyQueue))
        m_AgencyWorkflowQueuesCollection = value
      End Set
    End Property
#End Region

#Region " Data contract serialization hooks for serialization compatibility "

    ''' <summary>
    ''' These hooks run before writing, after writing, and after reading, in that order.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub

#End Region

  End Class

  ''' <summary>
  ''' Both ends must use this wrapper name.
  ''' </summary>
  <MessageContract(WrapperName:="LoadAgencyWorkflowQueues.Request")> _
  Public Class Request

    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadAgencyWorkflowQueues.Response")> _
  Public Class Response

    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
