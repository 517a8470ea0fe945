' Returns a single integer count to the caller.
Imports System.Runtime.Serialization

Namespace ClaimsService.CountClaimantLitigation

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "


    ''' <summary>
    ''' A count of zero is omitted from the message and the receiver reads 0, so an explicit zero
    ''' and a missing count look the same.
    ''' </summary>
    <DataMember(Name:="Count", EmitDefaultValue:=False)>
    Private m_Count As Integer = 0

#End Region 'Fields

    Public Sub New()

    End Sub

#Region " Properties "

    Public Property Count() As Integer
      Get
        Return m_Count
      End Get
      Set(ByVal Value As Integer)
        m_Count = Value
      End Set
    End Property
#End Region 'Properties


  End Class

End Namespace
