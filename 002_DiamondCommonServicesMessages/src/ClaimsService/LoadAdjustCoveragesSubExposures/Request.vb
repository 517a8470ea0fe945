' Request message for LoadAdjustCoveragesSubExposures, carrying a claim control id and a claim
' exposure id.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAdjustCoveragesSubExposures
   <MessageContract(WrapperName:="LoadAdjustCoveragesSubExposures.Request")>
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <DataContract()>
   Public Class RequestData
      Inherits RequestDataBase

      ''' <summary>
      ''' Both ids use EmitDefaultValue False, so a value of 0 is not written. The receiver reads 0
      ''' whether the id was set to 0 or left alone.
      ''' </summary>
      <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
      <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)> Private m_ClaimExposureId As Int32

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

   End Class
End Namespace
