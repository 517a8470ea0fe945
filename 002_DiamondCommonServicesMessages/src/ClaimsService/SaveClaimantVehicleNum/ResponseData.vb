' Returns whether the vehicle number save succeeded.
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveClaimantVehicleNum

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "

    ''' <summary>
    ''' The explicit False matches the default value, so False is omitted from the message and read
    ''' back as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean = False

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

End Namespace
