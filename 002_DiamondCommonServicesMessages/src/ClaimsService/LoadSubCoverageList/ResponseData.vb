' Returns a collection of ClaimSubCoverage objects, registered as a known type so that the
' serializer can read the items back.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadSubCoverageList

  <DataContract()>
  <KnownType(GetType(Objects.Claims.ClaimSubCoverage))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "


    <DataMember(Name:="ClaimSubCoverages", EmitDefaultValue:=False)>
    Private m_ClaimSubCoverages As Objects.InsCollection(Of Objects.Claims.ClaimSubCoverage)

#End Region 'Fields

#Region " Properties "

    ''' <summary>
    ''' This property is read-only: callers add items through the getter, which creates the
    ''' collection on first read, while the serializer fills the field directly through its
    ''' DataMember attribute. An absent member therefore reads as an empty collection.
    ''' </summary>
    Public ReadOnly Property ClaimSubCoverages() As Objects.InsCollection(Of Objects.Claims.ClaimSubCoverage)
      Get
        If m_ClaimSubCoverages Is Nothing Then m_ClaimSubCoverages = New Objects.InsCollection(Of Objects.Claims.ClaimSubCoverage)
        Return m_ClaimSubCoverages
      End Get
    End Property

#End Region 'Properties

#Region "Serialization Methods"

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
