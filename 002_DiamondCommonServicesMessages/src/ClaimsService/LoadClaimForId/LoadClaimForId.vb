Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims


Namespace ClaimsService.LoadClaimForId


#Region " Request Data "
	''' <summary>
	''' Names the claim by policy id, image number and claim control id. Each is omitted when 0, and
	''' a missing one reads as 0 on the receiving side.
	''' </summary>
	<DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region " Member Variables "
      <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
      Private m_PolicyId As Integer

      <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
     Private m_PolicyImageNum As Integer

      <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
     Private m_ClaimControlId As Integer
#End Region

#Region " Properties "

      Public Property PolicyId() As Integer
         Get
            Return m_PolicyId
         End Get
         Set(ByVal Value As Integer)
            m_PolicyId = Value
         End Set
      End Property

      Public Property PolicyImageNum() As Integer
         Get
            Return m_PolicyImageNum
         End Get
         Set(ByVal Value As Integer)
            m_PolicyImageNum = Value
         End Set
      End Property

      Public Property ClaimControlId() As Integer
         Get
            Return m_ClaimControlId
         End Get
         Set(ByVal Value As Integer)
            m_ClaimControlId = Value
         End Set
      End Property

#End Region
	End Class
#End Region

#Region " Response Data "
   <DataContract()> _
   <KnownType(GetType(Claim))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region " Member Variables "
      ''' <summary>
      ''' The wire name is "Claim" although the property is Claims, the same name the
      ''' LoadClaimInquiry response uses. Clients bind to it, so it must not change.
      ''' </summary>
      <DataMember(Name:="Claim", EmitDefaultValue:=False)> _
      Private m_Claims As InsCollection(Of Claim)
#End Region

#Region " Properties "

      Public Property Claims() As InsCollection(Of Claim)
         Get
            ' Never returns Nothing. The serializer reads the field, so an untouched response
            ' sends no Claim element, while one whose Claims was only read sends an empty one.
            If m_Claims Is Nothing Then
               m_Claims = New InsCollection(Of Claim)
            End If

            Return m_Claims
         End Get
         Set(ByVal value As InsCollection(Of Claim))
            m_Claims = value
         End Set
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
      ''' <summary>
      ''' Nothing here replaces a Nothing collection after deserialization; the Claims getter does
      ''' that on first read.
      ''' </summary>
      <OnDeserialized()> _
      Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
         ' This method is called during the after the object is deserialized. Your code can be inserted here
      End Sub 'OnDeserialized


#End Region

   End Class
#End Region

#Region " Request Message "
   <ServiceModel.MessageContract(WrapperName:="LoadClaimForId.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class
#End Region

#Region " Response Message "
   <ServiceModel.MessageContract(WrapperName:="LoadClaimForId.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
#End Region

End Namespace
