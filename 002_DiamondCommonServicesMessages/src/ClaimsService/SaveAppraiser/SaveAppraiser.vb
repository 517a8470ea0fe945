' Defines the SaveAppraiser message: the request sends an Appraiser object, and the response
' returns an Appraiser together with a Success flag. Request and Response wrap these data types in
' the shared message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.SaveAppraiser

	<DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="Appraiser", EmitDefaultValue:=False)>
    Private m_Appraiser As Appraiser

    Public Property Appraiser As Appraiser
      Get
        Return m_Appraiser
      End Get
      Set(value As Appraiser)
        m_Appraiser = value
      End Set
    End Property
  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Separate from the request's field of the same name; if left Nothing it is omitted and
    ''' arrives as Nothing.
    ''' </summary>
    <DataMember(Name:="Appraiser", EmitDefaultValue:=False)>
    Private m_Appraiser As Appraiser

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    Public Property Appraiser As Appraiser
      Get
        Return m_Appraiser
      End Get
      Set(value As Appraiser)
        m_Appraiser = value
      End Set
    End Property

    Public Property Success As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="SaveAppraiser.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="SaveAppraiser.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
