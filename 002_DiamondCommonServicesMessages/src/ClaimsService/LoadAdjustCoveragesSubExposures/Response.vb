' Returns sub-exposure number and description pairs for LoadAdjustCoveragesSubExposures. It has
' the same shape as the exposure response but is keyed by ClaimSubExposureNum instead of
' ClaimExposureId. ResponseData exposes a collection created on first read, so readers never get
' Nothing. Blank descriptions are left out of the message and show up as String.Empty after
' reading.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadAdjustCoveragesSubExposures
   <Serializable(), DataContract()>
   Public Class DataItem
      Inherits InsObject

#Region " Class Data "
      ''' <summary>
      ''' A sub-exposure number of 0 is not written and reads back as 0.
      ''' </summary>
      <DataField("claimsubexposure_num")> <DataMember(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)> Private m_ClaimSubExposureNum As Int32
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

      Public Property ClaimSubExposureNum() As Int32
         Get
            Return m_ClaimSubExposureNum
         End Get
         Set(value As Int32)
            m_ClaimSubExposureNum = value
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
      ''' Whitespace-only or empty descriptions are set to Nothing so EmitDefaultValue omits them;
      ''' for example, " " is not sent.
      ''' </summary>
      <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
         If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      End Sub

      ''' <summary>
      ''' Restores String.Empty on the sender after writing, so a whitespace-only value is not kept.
      ''' </summary>
      <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
         If m_Description Is Nothing Then m_Description = String.Empty
      End Sub

      ''' <summary>
      ''' Absent descriptions become String.Empty on the receiving side.
      ''' </summary>
      <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
         If m_Description Is Nothing Then m_Description = String.Empty
      End Sub
#End Region

   End Class

   <DataContract(), KnownType(GetType(DataItem))>
   Public Class ResponseData
      Inherits ResponseDataBase
#Region " Class Data "
      <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
      Private m_DataItems As InsCollection(Of DataItem)
#End Region
#Region " Properties "
      ''' <summary>
      ''' Creates and stores an empty collection on first read when none was set or received. Items
      ''' added through the returned instance are the ones that get serialized.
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

   <MessageContract(WrapperName:="LoadAdjustCoveragesSubExposures.Response")>
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class


End Namespace
