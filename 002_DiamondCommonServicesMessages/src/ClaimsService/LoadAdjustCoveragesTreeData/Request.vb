' Request message for LoadAdjustCoveragesTreeData, carrying a claim control id, a claim exposure
' id and a claim sub-exposure number.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAdjustCoveragesTreeData
   <MessageContract(WrapperName:="LoadAdjustCoveragesTreeData.Request")>
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <DataContract()>
   Public Class RequestData
      Inherits RequestDataBase

      ''' <summary>
      ''' All three use EmitDefaultValue False. Any value left at 0, such as a sub-exposure number
      ''' of 0, is not written and reads back as 0 on the service side.
      ''' </summary>
      <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
      <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)> Private m_ClaimExposureId As Int32
      <DataMember(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)> Private m_ClaimSubExposureNum As Int32

      Public Property ClaimControlId() As Int32
         Get
            Return m_ClaimControlId
         End Get
         Set(value As Int32)
            m_ClaimControlId = value
         End Set
      End Property

      Public Property ClaimExposureId() As Int32
         Get
            Return m_ClaimExposureId
         End Get
         Set(value As Int32)
            m_ClaimExposureId = value
         End Set
      End Property

      Public Property ClaimSubExposureNum() As Int32
         Get
            Return m_ClaimSubExposureNum
         End Get
         Set(value As Int32)
            m_ClaimSubExposureNum = value
         End Set
      End Property
   End Class
End Namespace
