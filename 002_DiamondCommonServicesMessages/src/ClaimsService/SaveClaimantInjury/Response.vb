' Defines the save-injury result, a single success flag, and the message that wraps it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimantInjury

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "

    ''' <summary>
    ''' False is the default value, so an unsuccessful result is omitted from the message and read
    ''' back as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

#End Region 'Fields

#Region " Properties "

    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal Value As Boolean)
        m_Success = Value
      End Set
    End Property

#End Region 'Properties


  End Class

  <MessageContract(WrapperName:="SaveClaimantInjury.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Constructors "

#End Region ' Constructors

  End Class

End Namespace
