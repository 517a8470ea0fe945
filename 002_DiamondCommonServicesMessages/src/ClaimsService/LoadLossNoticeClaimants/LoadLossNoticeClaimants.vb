' Defines the WCF message contracts for loading loss notice claimants. The request identifies a
' loss notice by master id, image number and version id. The response returns DataItems, each
' DataItem holding a collection of ThirdParty claimants. Request and Response wrap these in named
' message wrappers. Members at their type default are left off the wire, and both collection
' getters create empty collections on demand, so callers never receive Nothing from them.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNoticeClaimants

  ''' <summary>
  ''' The KnownType entry registers ThirdParty with the serializer for this contract.
  ''' </summary>
  <DataContract(), _
   KnownType(GetType(ThirdParty))> _
   Public Class RequestData
     Inherits RequestDataBase
#Region "Instance Fields"
     ' ClaimControlId-->ClaimLnMasterId
     <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
     Private m_ClaimLnMasterId As Integer

     ''' <summary>
     ''' Sent alongside ClaimLnMasterId and VersionId. Each of the three is omitted when 0 and reads
     ''' back as 0.
     ''' </summary>
     <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
     Private m_ClaimLnImageNum As Integer


     'VersionId
     <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
     Private m_VersionId As Integer

#End Region

#Region " Properties "

     Public Property ClaimLnMasterId() As Integer
       Get
         Return m_ClaimLnMasterId
       End Get
       Set(ByVal value As Integer)
         m_ClaimLnMasterId = value
       End Set
     End Property

     Public Property ClaimLnImageNum() As Integer
       Get
         Return m_ClaimLnImageNum
       End Get
       Set(ByVal value As Integer)
         m_ClaimLnImageNum = value
       End Set
     End Property

     Public Property VersionId() As Integer
       Get
         Return m_VersionId
       End Get
       Set(ByVal value As Integer)
         m_VersionId = value
       End Set
     End Property
#End Region
   End Class

  ''' <summary>
  ''' Item to return LossNotice ThirdParties
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()> _
  <DataContract(), KnownType(GetType(ThirdParty))> _
  Public Class DataItem
    Inherits InsObject
#Region "Instance Fields"

    <DataMember(Name:="Claimants", EmitDefaultValue:=False)> _
    Private m_Claimants As InsCollection(Of ThirdParty)
#End Region

#Region " Properties "

    Public Property Claimants() As InsCollection(Of ThirdParty)
      Get
        ' Replaces a Nothing field, as left by deserializing a DataItem without a Claimants
        ' element, with an empty collection. The getter never returns Nothing.
        If m_Claimants Is Nothing Then
          m_Claimants = New InsCollection(Of ThirdParty)
        End If
        Return m_Claimants
      End Get
      Set(ByVal Value As InsCollection(Of ThirdParty))
        m_Claimants = Value
      End Set
    End Property

#End Region

#Region " Serialization Callback Methods "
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

  <DataContract(), _
   KnownType(GetType(DataItem))> _
     Public Class ResponseData
    Inherits ResponseDataBase


#Region "Public Instance Fields Declarations"

    <DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
    Private m_DataItems As InsCollection(Of DataItem)

#End Region

#Region "Properties"

    ''' <summary>
    ''' Has no setter, so callers fill the response by adding to the returned collection.
    ''' Deserialization still works because the DataMember attribute sits on the field, which the
    ''' serializer writes directly. The getter creates the collection when it is Nothing.
    ''' </summary>
    Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
      Get
        If m_DataItems Is Nothing Then
          m_DataItems = New InsCollection(Of DataItem)
        End If
        Return m_DataItems
      End Get
    End Property

#End Region

#Region " Serialization Callback Methods "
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

  <MessageContract(WrapperName:="LoadLossNoticeClaimants.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadLossNoticeClaimants.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
