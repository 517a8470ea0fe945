Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAdjustCoveragesExposures
   ''' <summary>
   ''' The wrapper name is the wire element name, so change it only together with every client.
   ''' </summary>
   <MessageContract(WrapperName:="LoadAdjustCoveragesExposures.Request")>
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <DataContract()>
   Public Class RequestData
      Inherits RequestDataBase

      ''' <summary>
      ''' ClaimControlId for all subsequent getdata calls
      ''' so we don't have to change so much code in EF
      ''' </summary>
      <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32

      ''' <summary>
      ''' A ClaimControlId of zero is not sent and arrives as zero.
      ''' </summary>
      Public Property ClaimControlId() As Int32
         Get
            Return m_ClaimControlId
         End Get
         Set(value As Int32)
            m_ClaimControlId = value
         End Set
      End Property

   End Class
End Namespace
