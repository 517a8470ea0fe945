' Defines the vehicle appraisal save result, a success flag and the appraisal number, and the
' message that wraps it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimControlVehicleAppraisal

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "

    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    ''' <summary>
    ''' A zero appraisal number is omitted and read back as 0, and so is a Success of False. A
    ''' failed save may therefore arrive with neither member present.
    ''' </summary>
    <DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)>
    Private m_ClaimAppraisalNum As Integer

#End Region 'Fields

    Public Sub New()

    End Sub

#Region " Properties "

    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal Value As Boolean)
        m_Success = Value
      End Set
    End Property

    Public Property ClaimAppraisalNum() As Integer
      Get
        Return m_ClaimAppraisalNum
      End Get
      Set(ByVal Value As Integer)
        m_ClaimAppraisalNum = Value
      End Set
    End Property

#End Region 'Properties


  End Class

  <MessageContract(WrapperName:="SaveClaimControlVehicleAppraisal.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Constructors "

#End Region ' Constructors

  End Class

End Namespace
