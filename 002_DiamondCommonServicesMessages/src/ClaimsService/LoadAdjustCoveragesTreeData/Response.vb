' Returns three collections for LoadAdjustCoveragesTreeData: claim limit rows, limit link rows and
' coverage levels, all using item types from the AdjustCoverages namespace. Each collection
' property creates and stores an empty collection on first read, so callers can fill or iterate
' any of them without a null check. Each item type applies its own blank-description rule during
' serialization.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.Messages.ClaimsService.AdjustCoverages
Imports System.Security.Permissions
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadAdjustCoveragesTreeData
   ''' <summary>
   ''' The three KnownType entries register the AdjustCoverages item types with the data contract
   ''' serializer for the collections below.
   ''' </summary>
   <DataContract(), KnownType(GetType(ClaimLimitDataItem)), KnownType(GetType(LimitLinkDataItem)), _
    KnownType(GetType(CoverageLevel))>
   Public Class ResponseData
      Inherits ResponseDataBase
#Region " Class Data "
      <DataMember(Name:="ClaimLimitDataItems", EmitDefaultValue:=False)>
      Private m_ClaimLimitDataItems As InsCollection(Of ClaimLimitDataItem)
      <DataMember(Name:="LimitLinkDataItems", EmitDefaultValue:=False)>
      Private m_LimitLinkDataItems As InsCollection(Of LimitLinkDataItem)
      <DataMember(Name:="CoverageLevels", EmitDefaultValue:=False)>
      Private m_CoverageLevels As InsCollection(Of CoverageLevel)
#End Region
#Region " Constructors "
      Public Sub New()

      End Sub
#End Region
#Region " Properties "
      ''' <summary>
      ''' A collection that was never set, or that was Nothing and so omitted by EmitDefaultValue,
      ''' stays Nothing until this getter replaces it with an empty one. The other two collection
      ''' properties work the same way.
      ''' </summary>
      Public ReadOnly Property ClaimLimitDataItems() As InsCollection(Of ClaimLimitDataItem)
         Get
            If m_ClaimLimitDataItems Is Nothing Then
               m_ClaimLimitDataItems = New InsCollection(Of ClaimLimitDataItem)
            End If
            Return m_ClaimLimitDataItems
         End Get
      End Property

      Public ReadOnly Property LimitLinkDataItems() As InsCollection(Of LimitLinkDataItem)
         Get
            If m_LimitLinkDataItems Is Nothing Then
               m_LimitLinkDataItems = New InsCollection(Of LimitLinkDataItem)
            End If
            Return m_LimitLinkDataItems
         End Get
      End Property

      Public ReadOnly Property CoverageLevels() As InsCollection(Of CoverageLevel)
         Get
            If m_CoverageLevels Is Nothing Then
               m_CoverageLevels = New InsCollection(Of CoverageLevel)
            End If
            Return m_CoverageLevels
         End Get
      End Property
#End Region

#Region " Serialization handlers "
      <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
      End Sub

      <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
      End Sub

      <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
      End Sub
#End Region

   End Class

   <MessageContract(WrapperName:="LoadAdjustCoveragesTreeData.Response")>
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class

End Namespace
