Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.List

Namespace ClaimsService.LoadPendingClaimsList

#Region " Request Data "
	''' <summary>
	''' Filters for the pending claims list. Each id left at 0 is omitted from the message and reads
	''' as 0 on the receiving side.
	''' </summary>
	<DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region " Member Variables "
      ''' <summary>
      ''' The wire name is lower case "usersid" while the property is UsersId. The name is part of
      ''' the contract and is case sensitive.
      ''' </summary>
      <DataMember(Name:="usersid", EmitDefaultValue:=False)> _
      Private m_usersid As Integer

      <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
     Private m_AgencyId As Integer

      <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
     Private m_ClaimLnMasterId As Integer
#End Region

#Region " Properties "

      Public Property UsersId() As Integer
         Get
            Return m_usersid
         End Get
         Set(ByVal Value As Integer)
            m_usersid = Value
         End Set
      End Property

      Public Property AgencyId() As Integer
         Get
            Return m_AgencyId
         End Get
         Set(ByVal Value As Integer)
            m_AgencyId = Value
         End Set
      End Property

      Public Property ClaimLnMasterId() As Integer
         Get
            Return m_ClaimLnMasterId
         End Get
         Set(ByVal Value As Integer)
            m_ClaimLnMasterId = Value
         End Set
      End Property

#End Region
	End Class
#End Region

#Region " Response Data "
   ''' <summary>
   ''' Rows come back as LoadPendingClaimsListDataItem entries in DataItems.
   ''' </summary>
   <DataContract()> _
   <KnownType(GetType(LoadPendingClaimsListDataItem))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region " Member Variables "
      <DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
      Private m_DataItems As InsCollection(Of LoadPendingClaimsListDataItem)
#End Region

#Region " Properties "

      ''' <summary>
      ''' Read-only, so callers fill the returned collection rather than replacing it.
      ''' Deserialization sets the private field directly, so the missing setter does not block it.
      ''' </summary>
      Public ReadOnly Property DataItems() As InsCollection(Of LoadPendingClaimsListDataItem)
         Get

            ' The collection is created on first read, so callers never get Nothing, even when the
            ' element was absent from the message.
            If m_DataItems Is Nothing Then
               m_DataItems = New InsCollection(Of LoadPendingClaimsListDataItem)
            End If

            Return m_DataItems
         End Get
      End Property

#End Region

#Region "Serialization Methods"

      ' Because the following methods are private, they will not resolve to external references and thus cannot be used by this class.
      ' The are used externally by the framework and are required to avoid "An error occurred in XML document" exception when deserializing collections with inner elements.

      <OnSerializing()> _
      Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
         ' This method is called during the serialization process before the object is serialized. Your code can be inserted here.
      End Sub 'OnSerializing
      <OnSerialized()> _
      Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
         ' This method is called during after the object is serialized. Your code can be inserted here
      End Sub 'OnSerialized
      <OnDeserialized()> _
      Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
         ' This method is called during the after the object is deserialized. Your code can be inserted here
      End Sub 'OnDeserialized


#End Region

   End Class
#End Region

#Region " Request Message "
   <ServiceModel.MessageContract(WrapperName:="LoadPendingClaimsList.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class
#End Region

#Region " Response Message "
   <ServiceModel.MessageContract(WrapperName:="LoadPendingClaimsList.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
#End Region

End Namespace
