' Returns the exposures for the LoadAdjustCoveragesExposures operation as a collection of exposure
' id and description pairs. ResponseData creates its collection on first read, so a service can
' add items without creating it. A client always gets a collection, which is empty when none was
' sent. Each DataItem drops a blank description when written and presents a missing one as
' String.Empty after reading.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadAdjustCoveragesExposures
   ''' <summary>
   ''' Simple value object to store a claimexposure_id + desc pair
   ''' </summary>
   <Serializable(), DataContract()>
   Public Class DataItem
      Inherits InsObject

#Region " Class Data "
      ''' <summary>
      ''' Because EmitDefaultValue is False, a zero ClaimExposureId is not written and reads back as
      ''' 0.
      ''' </summary>
      <DataField("claimexposure_id")> <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)> Private m_ClaimExposureId As Int32
      <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String
#End Region
#Region " Constructors "

      ''' <summary>
      ''' Constructor
      ''' </summary>
      Public Sub New()

      End Sub

#End Region

#Region " Properties "

      Public Property ClaimExposureId() As Int32
         Get
            Return m_ClaimExposureId
         End Get
         Set(value As Int32)
            m_ClaimExposureId = value
         End Set
      End Property

      Public Property Description() As String
         Get
            Return m_Description
         End Get
         Set(value As String)
            m_Description = value
         End Set
      End Property

#End Region

#Region " Serialization handlers "
      ''' <summary>
      ''' Blank or whitespace descriptions become Nothing so they are omitted. OnSerialized then
      ''' restores String.Empty on the sender.
      ''' </summary>
      <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
         If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      End Sub

      <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
         If m_Description Is Nothing Then m_Description = String.Empty
      End Sub

      ''' <summary>
      ''' A description absent from the message is replaced with String.Empty, so Description is
      ''' never Nothing after reading.
      ''' </summary>
      <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
         If m_Description Is Nothing Then m_Description = String.Empty
      End Sub
#End Region

   End Class

   ''' <summary>
   ''' KnownType registers DataItem with the data contract serializer for the items held in the
   ''' collection.
   ''' </summary>
   <DataContract(), KnownType(GetType(DataItem))>
   Public Class ResponseData
      Inherits ResponseDataBase
#Region " Class Data "
      <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
      Private m_DataItems As InsCollection(Of DataItem)
#End Region
#Region " Properties "
      ''' <summary>
      ''' The field is Nothing when no collection was set or none was present in the incoming
      ''' message. The getter then creates and stores an empty one, so repeated reads return the
      ''' same instance.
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

#Region " Serialization handlers "
      <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
      End Sub

      <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
      End Sub

      <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
      End Sub
#End Region


   End Class

   ''' <summary>
   ''' The reponse message for LoadAdjustCoveragesExposures
   ''' </summary>
   <MessageContract(WrapperName:="LoadAdjustCoveragesExposures.Response")>
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class

End Namespace
