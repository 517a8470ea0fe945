' Defines the request and response payloads for loading agencies for download. A single Boolean in
' RequestData selects the claims-download variant. ResponseData returns the agencies as an
' InsCollection of AgencyInfo. Request and Response place these payloads inside message contracts
' named for the operation.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace AgencyAdministrationService.GetAgencyForDownload

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Load all agencies for claims download
    ''' </summary>
    <DataMember(Name:="IsClaimsDownload", EmitDefaultValue:=False)>
    Private m_IsClaimsDownload As Boolean = False
    ''' <summary>
    ''' When False, this flag is left out of the message because False is its default, and the
    ''' receiver reads it as False either way.
    ''' </summary>
    Public Property IsClaimsDownload() As Boolean
      Get
        Return m_IsClaimsDownload
      End Get
      Set(ByVal value As Boolean)
        m_IsClaimsDownload = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' KnownType lets the serializer accept AgencyInfo instances inside the returned collection.
  ''' </summary>
  <DataContract()> _
  <KnownType(GetType(AgencyInfo))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' If the collection is Nothing, it is omitted and arrives as Nothing, not as an empty
    ''' collection, so readers must check for Nothing.
    ''' </summary>
    <DataMember(Name:="LoadAgencyForDownloadRecords", EmitDefaultValue:=False)>
    Private m_LoadAgencyForDownloadRecords As InsCollection(Of AgencyInfo)

    Public Property LoadAgencyForDownloadRecords() As InsCollection(Of AgencyInfo)
      Get
        Return m_LoadAgencyForDownloadRecords
      End Get
      Set(value As InsCollection(Of AgencyInfo))
        m_LoadAgencyForDownloadRecords = value
      End Set
    End Property

    ''' <summary>
    ''' All three hook bodies are empty, so the fields are written and read exactly as they are set.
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

  <MessageContract(WrapperName:="GetAgencyForDownload.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="GetAgencyForDownload.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
