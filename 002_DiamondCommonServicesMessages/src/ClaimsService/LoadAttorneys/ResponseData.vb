' Returns a collection of Attorney objects. The KnownType attribute registers Attorney with the
' serializer so that items of that type in the collection can be read back.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAttorneys

  <DataContract()>
  <KnownType(GetType(Objects.Claims.Claimant.Attorney))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "

    ''' <summary>
    ''' The field is Protected, so derived classes can reach it directly and may find Nothing where
    ''' the property would have created an empty collection.
    ''' </summary>
    <DataMember(Name:="AttorneyCollection", EmitDefaultValue:=False)>
    Protected m_AttorneyCollection As Objects.InsCollection(Of Objects.Claims.Claimant.Attorney)

#End Region 'Fields

    Public Sub New()

    End Sub

#Region " Properties "

    Public Property AttorneyCollection() As Objects.InsCollection(Of Objects.Claims.Claimant.Attorney)
      Get
        ' With lazy creation, callers always get a collection, and a member absent after
        ' deserialization reads as an empty collection rather than Nothing.
        If m_AttorneyCollection Is Nothing Then m_AttorneyCollection = New Objects.InsCollection(Of Objects.Claims.Claimant.Attorney)
        Return m_AttorneyCollection
      End Get
      Set(ByVal Value As Objects.InsCollection(Of Objects.Claims.Claimant.Attorney))
        m_AttorneyCollection = Value
      End Set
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
