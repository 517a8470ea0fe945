' Groups a current address, a prior address and policy data into one data-contract object. Each
' part is created on first read and registered by name in the Children map. IsEmpty judges
' emptiness from the two addresses alone, while the property getters ensure callers never receive
' Nothing.
Imports System
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Validations

Namespace Objects.ThirdParty
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class GroupSearchIdentification
  Inherits InsObject

#Region "constructors"

#End Region

#Region "fields"
  <DataMember(Name:="CurrentAddress", EmitDefaultValue:=False)>
  Private m_CurrentAddress As AddressLocationInformation
  <DataMember(Name:="PriorAddress", EmitDefaultValue:=False)>
  Private m_PriorAddress As AddressLocationInformation
  <DataMember(Name:="PolicyInfo", EmitDefaultValue:=False)>
  Private m_PolicyInfo As PolicyInformation

#End Region

#Region "methods"
  ''' <summary>
  ''' PolicyInfo is not checked, so an instance whose only content is policy data still returns
  ''' True. Each address counts only when it exists and its own IsEmpty returns False.
  ''' </summary>
  Public Function IsEmpty() As Boolean
    If m_CurrentAddress IsNot Nothing AndAlso m_CurrentAddress.IsEmpty = False Then Return False
    If m_PriorAddress IsNot Nothing AndAlso m_PriorAddress.IsEmpty = False Then Return False
    Return True
  End Function
#End Region

#Region "properties"
  Public Property CurrentAddress As AddressLocationInformation
    Get
      ' A freshly made address has ResetIsChanged called on it before it is stored and returned,
      ' so its change state starts reset. PriorAddress and PolicyInfo follow the same pattern.
      If m_CurrentAddress Is Nothing Then
        m_CurrentAddress = New AddressLocationInformation()
        m_CurrentAddress.ResetIsChanged()
      End If
      Return m_CurrentAddress
    End Get
    Set(value As AddressLocationInformation)
      SetFieldValue(m_CurrentAddress, value, NameOf(CurrentAddress), False)
    End Set
  End Property

  Public Property PriorAddress As AddressLocationInformation
    Get
      If m_PriorAddress Is Nothing Then
        m_PriorAddress = New AddressLocationInformation()
        m_PriorAddress.ResetIsChanged()
      End If
      Return m_PriorAddress
    End Get
    Set(value As AddressLocationInformation)
      SetFieldValue(m_PriorAddress, value, NameOf(PriorAddress), False)
    End Set
  End Property

  Public Property PolicyInfo As PolicyInformation
    Get
      If m_PolicyInfo Is Nothing Then
        m_PolicyInfo = New PolicyInformation()
        m_PolicyInfo.ResetIsChanged()
      End If
      Return m_PolicyInfo
    End Get
    Set(value As PolicyInformation)
      SetFieldValue(m_PolicyInfo, value, NameOf(PolicyInfo), False)
    End Set
  End Property

  ''' <summary>
  ''' Built once per instance and not serialized. Each entry pairs a name with a getter and a setter
  ''' that go through the public properties, so reading a child through the map can create an empty
  ''' part.
  ''' </summary>
  <NonSerialized>
  Private m_Children As Children(Of GroupSearchIdentification)
  Public Overrides ReadOnly Property Children As Children
    Get
      If m_Children Is Nothing Then
        m_Children = New Children(Of GroupSearchIdentification)(MyBase.Children)
        m_Children.Add(NameOf(CurrentAddress), Function(x) x.CurrentAddress, Sub(x, y) x.CurrentAddress = y)
        m_Children.Add(NameOf(PriorAddress), Function(x) x.PriorAddress, Sub(x, y) x.PriorAddress = y)
        m_Children.Add(NameOf(PolicyInfo), Function(x) x.PolicyInfo, Sub(x, y) x.PolicyInfo = y)
      End If
      Return m_Children
    End Get
  End Property
#End Region

End Class
End Namespace
