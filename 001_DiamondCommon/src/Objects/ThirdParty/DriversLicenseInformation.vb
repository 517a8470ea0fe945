' Holds one driver's license record as a data-contract object built on InsObject: a unit number, a
' classification, a license number, an issuing state and a date. Every setter routes through
' SetFieldValue with the property name. Three serialization callbacks run around each write and
' read, so blank text and an empty date are left out of the payload while the in-memory strings
' stay non-null.
Imports System
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Validations

Namespace Objects.ThirdParty
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class DriversLicenseInformation
  Inherits InsObject

#Region "fields"
  ''' <summary>
  ''' With EmitDefaultValue off, a UnitNumber of 0 is not written, and it reads back as 0 because
  ''' that is the Integer default.
  ''' </summary>
  <DataMember(Name:="UnitNumber", EmitDefaultValue:=False)>
  Private m_UnitNumber As Integer
  <DataMember(Name:="Classification", EmitDefaultValue:=False)>
  Private m_Classification As String = String.Empty
  <DataMember(Name:="DriversLicenseNumber", EmitDefaultValue:=False)>
  Private m_DriversLicenseNumber As String = String.Empty
  <DataMember(Name:="DriversLicenseState", EmitDefaultValue:=False)>
  Private m_DriversLicenseState As String = String.Empty
  <DataMember(Name:="DLDate", EmitDefaultValue:=False)>
  Private m_DLDate As InsDateTime

#End Region

#Region "properties"
  Public Property UnitNumber As Integer
    Get
      Return m_UnitNumber
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_UnitNumber, value, NameOf(UnitNumber), True)
    End Set
  End Property

  Public Property Classification As String
    Get
      Return m_Classification
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Classification, value, NameOf(Classification), True)
    End Set
  End Property

  Public Property DriversLicenseNumber As String
    Get
      Return m_DriversLicenseNumber
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_DriversLicenseNumber, value, NameOf(DriversLicenseNumber), True)
    End Set
  End Property

  Public Property DriversLicenseState As String
    Get
      Return m_DriversLicenseState
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_DriversLicenseState, value, NameOf(DriversLicenseState), True)
    End Set
  End Property

  Public Property DLDate As InsDateTime
    Get
      Return m_DLDate
    End Get
    Set(value As InsDateTime)
      SetFieldValue(m_DLDate, value, NameOf(DLDate), True)
    End Set
  End Property
#End Region

#Region "Serialization"
  ''' <summary>
  ''' Runs just before writing. Null, empty or whitespace-only strings become Nothing so the
  ''' serializer skips them, and a date whose IsEmpty is true gets SetToNothing called on it.
  ''' Example: a DriversLicenseState of "  " is omitted from the output.
  ''' </summary>
  <OnSerializing>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If String.IsNullOrWhiteSpace(m_Classification) Then m_Classification = Nothing
    If String.IsNullOrWhiteSpace(m_DriversLicenseNumber) Then m_DriversLicenseNumber = Nothing
    If String.IsNullOrWhiteSpace(m_DriversLicenseState) Then m_DriversLicenseState = Nothing
    If m_DLDate.IsEmpty Then m_DLDate.SetToNothing()
  End Sub

  ''' <summary>
  ''' Runs after writing and turns each Nothing back into String.Empty. The "  " state from the
  ''' example above is therefore left as "", not restored to its spaces.
  ''' </summary>
  <OnSerialized>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If m_Classification Is Nothing Then m_Classification = String.Empty
    If m_DriversLicenseNumber Is Nothing Then m_DriversLicenseNumber = String.Empty
    If m_DriversLicenseState Is Nothing Then m_DriversLicenseState = String.Empty
    If m_DLDate.IsNothing Then m_DLDate.SetToEmpty()
  End Sub

  ''' <summary>
  ''' The data-contract serializer builds instances without running field initializers, so any
  ''' string absent from the payload arrives as Nothing. This resets those strings to String.Empty
  ''' and sets the date to empty when it reports IsNothing.
  ''' </summary>
  <OnDeserialized>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If m_Classification Is Nothing Then m_Classification = String.Empty
    If m_DriversLicenseNumber Is Nothing Then m_DriversLicenseNumber = String.Empty
    If m_DriversLicenseState Is Nothing Then m_DriversLicenseState = String.Empty
    If m_DLDate.IsNothing Then m_DLDate.SetToEmpty()

  End Sub
#End Region

End Class
End Namespace
