Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects

Namespace ClaimsService.DeleteClaimAppraisal

  ''' <summary>
  ''' Represents the data transfer objects associated with a INS request.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Gets or sets the ClaimControlId associated with an Appraisal.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Public Property ClaimControlId As Integer

    ''' <summary>
    ''' Gets or sets the ClaimControlPropertyNum associated with an Appraisal.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)> _
    Public Property ClaimControlPropertyNum As Integer

    ''' <summary>
    ''' Gets or sets the ClaimControlVehicleNum associated with an Appraisal.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
    Public Property ClaimControlVehicleNum As Integer

    ''' <summary>
    ''' Gets or sets the ClaimControlAircraftNum associated with an Appraisal.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> _
    Public Property ClaimControlAircraftNum As Integer

    ''' <summary>
    ''' Gets or sets the ClaimControlAirportNum associated with an Appraisal.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)> _
    Public Property ClaimControlAirportNum As Integer

  End Class

  ''' <summary>
  ''' Represents the data transfer objectsData
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable(), _
   DataContract()> _
  Public Class DataItem
    Inherits InsObject

    ''' <summary>
    ''' Gets or sets the Feature data object associated with the response
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> _
    Public Property FeatureData As Diamond.Common.Objects.Claims.Feature.Feature

    ''' <summary>
    ''' Gets or sets the diamondValidation class that contains the error/warning message raised from Diamond process
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
    Public Property DiamondValidation As DiamondValidation

  End Class


  ''' <summary>
  ''' Represents the data transfer objects associated with a response.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract(), KnownType(GetType(DataItem))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The private field is the data member, so the serializer reads and writes it directly and
    ''' ignores the read-only property. With EmitDefaultValue False a Nothing field is left out, but
    ''' an empty collection is still written.
    ''' </summary>
    <DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
    Private m_DataItems As InsCollection(Of DataItem)

    Public ReadOnly Property DataItems As InsCollection(Of DataItem)
      Get
        ' Deserialization runs no constructor, so the field is Nothing whenever the message had no
        ' DataItems. Creating it here means DataItems never returns Nothing.
        If m_DataItems Is Nothing Then
          m_DataItems = New InsCollection(Of DataItem)
        End If
        ' Callers add items through this returned instance; there is no setter to replace it.
        Return m_DataItems
      End Get
    End Property

    ''' <summary>
    ''' Does nothing. Reading DataItems before sending turns a Nothing field into an empty
    ''' collection, which is then written as an empty element instead of being left out.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' Does nothing; m_DataItems may still be Nothing here, and the getter covers that on first
    ''' access.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="DeleteClaimAppraisal.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class


  ''' <summary>
  ''' Represents the SOAP message contract for the response.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="DeleteClaimAppraisal.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class


End Namespace
