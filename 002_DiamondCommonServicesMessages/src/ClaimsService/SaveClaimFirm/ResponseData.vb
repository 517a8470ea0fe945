' Returns a success flag along with the saved Firm.
Imports System.Runtime.Serialization
Namespace ClaimsService.SaveClaimFirm
  <DataContract()>
  Public Class Responsedata
    Inherits ResponseDataBase

#Region "Fields"
    ''' <summary>
    ''' False is the default value, so a failed save is omitted from the message and read back as
    ''' False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    ''' <summary>
    ''' The field starts as a new Firm, but the setter stores whatever it is given, including
    ''' Nothing.
    ''' </summary>
    <DataMember(Name:="Firm", EmitDefaultValue:=False)>
    Private m_Firm As New Objects.Claims.Claimant.Firm

#End Region

#Region "Properties"
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(ByVal Value As Boolean)
        m_Success = Value
      End Set
    End Property

    Public Property Firm() As Objects.Claims.Claimant.Firm
      Get
        Return m_Firm
      End Get
      Set(ByVal Value As Objects.Claims.Claimant.Firm)
        m_Firm = Value
      End Set
    End Property

#End Region

  End Class
End Namespace
