' Defines the response payload and message wrappers for loading an agency's coverage plans
' together with their detail rows. ResponseData holds two parallel InsCollections, one of plans
' and one of plan details. Request pairs a RequestData payload with a message contract named for
' the operation. Response wraps ResponseData the same way.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.AgencyAdministration
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace AgencyAdministrationService.LoadAllCoveragePlansForAnAgencyAndVersion

  ''' <summary>
  ''' Both element types are registered so the serializer accepts them inside the two collections.
  ''' </summary>
  <DataContract()> _
  <KnownType(GetType(AgencyCoveragePlan))> _
  <KnownType(GetType(AgencyCoveragePlanDetail))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A Nothing collection is omitted and arrives as Nothing, so callers should check for Nothing
    ''' before iterating.
    ''' </summary>
    <DataMember(Name:="AgencyCoveragePlans", EmitDefaultValue:=False)>
    Private m_AgencyCoveragePlans As InsCollection(Of AgencyCoveragePlan)

    ''' <summary>
    ''' The wire name is the plural AgencyCoveragePlanDetails, which matches the property rather
    ''' than this singular field name. Renaming the field does not change the message.
    ''' </summary>
    <DataMember(Name:="AgencyCoveragePlanDetails", EmitDefaultValue:=False)>
    Private m_AgencyCoveragePlanDetail As InsCollection(Of AgencyCoveragePlanDetail)

    Public Property AgencyCoveragePlans() As InsCollection(Of AgencyCoveragePlan)
      Get
        Return m_AgencyCoveragePlans
      End Get
      Set(ByVal value As InsCollection(Of AgencyCoveragePlan))
        m_AgencyCoveragePlans = value
      End Set
    End Property

    Public Property AgencyCoveragePlanDetails() As InsCollection(Of AgencyCoveragePlanDetail)
      Get
        Return m_AgencyCoveragePlanDetail
      End Get
      Set(value As InsCollection(Of AgencyCoveragePlanDetail))
        m_AgencyCoveragePlanDetail = value
      End Set
    End Property

    ''' <summary>
    ''' These hooks have empty bodies, so both collections are written and read exactly as they are
    ''' set.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      'prepare the object for serialization
    End Sub
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      'restore the object to post serialization state
    End Sub
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      'set up the object post deserialization
    End Sub

  End Class

  <MessageContract(WrapperName:="LoadAllCoveragePlansForAnAgencyAndVersion.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadAllCoveragePlansForAnAgencyAndVersion.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
