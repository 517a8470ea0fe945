' Wraps a collection of AddressLocationInformation entries as one data-contract object; the
' collection is created lazily on first read. It is exposed both as a property and as the single
' entry registered in the Children map, so generic code can get and set it by name.
Imports System
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(AddressLocationInformation))>
Partial Public Class FormerAddress
  Inherits InsObject

#Region "children"
#End Region

#Region "fields"
#End Region

#Region "methods"

  ''' <summary>
  ''' Reads the field rather than the property, so the check never creates the collection. Both
  ''' Nothing and a zero-count collection count as empty.
  ''' </summary>
  Public Function IsEmpty() As Boolean
    If m_FormerAddressLocation IsNot Nothing AndAlso m_FormerAddressLocation.Count > 0 Then
      Return False
    Else
      Return True
    End If
  End Function
#End Region

#Region "properties"
  <System.Runtime.Serialization.DataMember(Name:="FormerAddressLocation", EmitDefaultValue:=False)>
  Protected m_FormerAddressLocation As InsCollection(Of AddressLocationInformation)
  Public Property FormerAddressLocation As InsCollection(Of AddressLocationInformation)
    Get
      If m_FormerAddressLocation Is Nothing Then
        m_FormerAddressLocation = New InsCollection(Of AddressLocationInformation)()
      End If
      Return m_FormerAddressLocation
    End Get
    Set(value As InsCollection(Of AddressLocationInformation))
      SetFieldValue(m_FormerAddressLocation, value, NameOf(FormerAddressLocation), False)
    End Set
  End Property

  ''' <summary>
  ''' Not serialized. It is rebuilt on the first access to Children and layered on the
  ''' MyBase.Children map passed to its constructor.
  ''' </summary>
  <NonSerialized>
  Private m_Children As Children(Of FormerAddress)
  Public Overrides ReadOnly Property Children As Children
    Get
      If m_Children Is Nothing Then
        m_Children = New Children(Of FormerAddress)(MyBase.Children)
        ' The getter lambda goes through FormerAddressLocation, so reading this child creates an
        ' empty collection when none exists yet.
        m_Children.Add(NameOf(FormerAddressLocation), Function(x) x.FormerAddressLocation, Sub(x, y) x.FormerAddressLocation = y)
      End If
      Return m_Children
    End Get
  End Property

#End Region

#Region "Serialization"
  <OnSerializing>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
  End Sub

  <OnSerialized>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
  End Sub

  <OnDeserialized>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
  End Sub
#End Region

End Class
End Namespace
