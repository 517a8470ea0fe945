' Defines the SaveClaimForm message: the request identifies a claim form by claim, claimant,
' feature and transaction numbers, a ClaimFormsId and a VersionId, marks whether the form is new
' and carries the acting User, and the response reports a Success flag. Request and Response wrap
' these data types in the shared message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimForm

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' A False NewForm is not written, and the receiver reads the missing element as False.
    ''' </summary>
    <DataMember(Name:="NewForm", EmitDefaultValue:=False)>
    Private m_NewForm As Boolean

    ''' <summary>
    ''' A User left as Nothing is omitted and arrives as Nothing.
    ''' </summary>
    <DataMember(Name:="User", EmitDefaultValue:=False)>
    Private m_User As User

    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Int32

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Private m_ClaimantNum As Int32

		<DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
    Private m_FeatureNum As Int32

    <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)>
    Private m_TransactionNum As Int32

    ''' <summary>
    ''' Like the other numeric keys, a 0 here is left off the wire and read back as 0.
    ''' </summary>
    <DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)>
    Private m_ClaimFormsId As Int32

    <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
    Private m_VersionId As Int32

    Public Property NewForm As Boolean
      Get
        Return m_NewForm
      End Get
      Set(value As Boolean)
        m_NewForm = value
      End Set
    End Property

    Public Property User As User
      Get
        Return m_User
      End Get
      Set(value As User)
        m_User = value
      End Set
    End Property

    Public Property ClaimControlId As Int32
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Int32)
        m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimantNum As Int32
      Get
        Return m_ClaimantNum
      End Get
      Set(value As Int32)
        m_ClaimantNum = value
      End Set
    End Property

    Public Property FeatureNum As Int32
      Get
        Return m_FeatureNum
      End Get
      Set(value As Int32)
        m_FeatureNum = value
      End Set
    End Property

    Public Property TransactionNum As Int32
      Get
        Return m_TransactionNum
      End Get
      Set(value As Int32)
        m_TransactionNum = value
      End Set
    End Property

    Public Property ClaimFormsId As Int32
      Get
        Return m_ClaimFormsId
      End Get
      Set(value As Int32)
        m_ClaimFormsId = value
      End Set
    End Property

    Public Property VersionId As Int32
      Get
        Return m_VersionId
      End Get
      Set(value As Int32)
        m_VersionId = value
      End Set
    End Property

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Omitted when False; the receiver reads its absence as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    Public Property Success As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property
  End Class


  ''' <summary>
  ''' The Request Class for the Service.  It constains the Request and Response Data Object
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="SaveClaimForm.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' The Response class for the <see cref="SaveClaimForm.Request">SaveClaimForm.Request</see>.  
  ''' This class has the ResponseData which has the details.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="SaveClaimForm.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
