' Holds one manually rated premium entry as a serializable data contract: a coverage string, a
' manually rated flag, a premium amount, a rate and a coverage basis type id. Every setter passes
' the field, the new value, its member name and True to the inherited SetFieldValue. Three
' serialization callbacks turn a blank Coverage into Nothing while writing, then put String.Empty
' back after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Policy
  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class ManualPremium
    Inherits InsObject

#Region " Data Elements "

    ''' <summary>
    ''' With EmitDefaultValue False, a Coverage that was turned into Nothing while writing is left
    ''' out of the output, so blank text is never sent.
    ''' </summary>
    <DataMember(Name:="Coverage", EmitDefaultValue:=False)>
    Protected m_Coverage As String = String.Empty

    ''' <summary>
    ''' Written even when False, so the receiver always sees the flag explicitly; a new instance
    ''' starts at True.
    ''' </summary>
    <DataMember(Name:="ManuallyRated", EmitDefaultValue:=True)>
    Protected m_ManuallyRated As Boolean = True

    <DataMember(Name:="ManualPremium", EmitDefaultValue:=False)>
    Protected m_ManualPremium As Decimal = 0

    <DataMember(Name:="Rate", EmitDefaultValue:=False)>
    Protected m_Rate As Decimal = 0

    ''' <summary>
    ''' Starts at -1 and is always written, 0 included.
    ''' </summary>
    <DataMember(Name:="CoverageBasisTypeId", EmitDefaultValue:=True)>
    Protected m_CoverageBasisTypeId As Integer = -1

#End Region

#Region " Public Properties "
    Public Property Coverage As String
      Get
        Return m_Coverage
      End Get
      Set(value As String)
        SetFieldValue(m_Coverage, value, "Coverage", True)
      End Set
    End Property
    Public Property ManuallyRated As Boolean
      Get
        Return m_ManuallyRated
      End Get
      Set(value As Boolean)
        SetFieldValue(m_ManuallyRated, value, "ManuallyRated", True)
      End Set
    End Property
    ''' <summary>
    ''' hoy reads and writes m_ManualPremium and reports changes under the name ManualPremium, which
    ''' matches the data member name.
    ''' </summary>
    Public Property hoy As Decimal
      Get
        Return m_ManualPremium
      End Get
      Set(value As Decimal)
        SetFieldValue(m_ManualPremium, value, "ManualPremium", True)
      End Set
    End Property
    Public Property Rate As Decimal
      Get
        Return m_Rate
      End Get
      Set(value As Decimal)
        SetFieldValue(m_Rate, value, "Rate", True)
      End Set
    End Property
    Public Property CoverageBasisTypeId As Integer
      Get
        Return m_CoverageBasisTypeId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CoverageBasisTypeId, value, "CoverageBasisTypeId", True)
      End Set
    End Property
#End Region

#Region " Custom Serialization Methods "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

      ' string values should be set to Nothing if whitespace
      If String.IsNullOrWhiteSpace(m_Coverage) Then m_Coverage = Nothing
    End Sub


    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' set translated values back to keep the object usable after serialization
      If m_Coverage Is Nothing Then m_Coverage = String.Empty

    End Sub


    ''' <summary>
    ''' The data contract serializer does not run field initializers, so an omitted Coverage arrives
    ''' as Nothing; this restores String.Empty on the received copy.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' set translated values back to keep the object usable
      If m_Coverage Is Nothing Then m_Coverage = String.Empty
    End Sub

#End Region


  End Class
End Namespace
