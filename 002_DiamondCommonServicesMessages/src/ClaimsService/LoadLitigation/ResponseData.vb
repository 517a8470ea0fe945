' Returns one Litigation object, which is registered as a known type for the serializer.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadLitigation

  <DataContract()>
  <KnownType(GetType(Objects.Claims.Claimant.Litigation))>
  Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
      
    End Sub

#Region " Fields "
    <DataMember(Name:="Litigation", EmitDefaultValue:=False)>
    Protected m_Litigation As Objects.Claims.Claimant.Litigation
#End Region 'Fields

#Region "Properties"
    Public Property Litigation() As Objects.Claims.Claimant.Litigation
      Get
        ' If no litigation was sent, the getter returns a new, empty Litigation. Callers therefore
        ' cannot test for Nothing to detect a missing record.
        If m_Litigation Is Nothing Then m_Litigation = New Objects.Claims.Claimant.Litigation
        Return m_Litigation
      End Get
      Set(ByVal Value As Objects.Claims.Claimant.Litigation)
        m_Litigation = Value
      End Set
    End Property

#End Region 'Properties


  End Class

End Namespace
