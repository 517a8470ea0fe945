' Returns a collection of Litigation objects, with Litigation registered as a known type so that
' the items can be read back.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadLitigationList

  <DataContract()>
  <KnownType(GetType(Objects.Claims.Claimant.Litigation))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "
    ''' <summary>
    ''' The wire name LitigationList differs from the property name LitigationCollection. Renaming
    ''' the property leaves the message unchanged, while changing Name alters what peers must match.
    ''' </summary>
    <DataMember(Name:="LitigationList", EmitDefaultValue:=False)>
    Protected m_LitigationCollection As Objects.InsCollection(Of Objects.Claims.Claimant.Litigation)
#End Region 'Fields

    Public Sub New()

    End Sub

#Region "Properties"

    Public Property LitigationCollection() As Objects.InsCollection(Of Objects.Claims.Claimant.Litigation)
      Get
        ' The collection is created on first read, so callers always get one and an absent member
        ' reads as empty. The field is Protected, so subclasses that use it directly may see
        ' Nothing.
        If m_LitigationCollection Is Nothing Then m_LitigationCollection = New Objects.InsCollection(Of Objects.Claims.Claimant.Litigation)
        Return m_LitigationCollection
      End Get
      Set(ByVal Value As Objects.InsCollection(Of Objects.Claims.Claimant.Litigation))
        m_LitigationCollection = Value
      End Set
    End Property

#End Region 'Properties

#Region " Serialization Methods"

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub

#End Region 'Serialization Methods


  End Class

End Namespace
