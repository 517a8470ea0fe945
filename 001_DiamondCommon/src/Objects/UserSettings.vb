' Holds a user's search settings: a maximum search count that starts at 10, the index of the last
' search and a list of SearchString items, with no serialization hooks and no check that the list
' stays within MaxSearchCount.
Imports Diamond.Common.Objects.Lookup.Advanced
Imports System.Runtime.Serialization

Namespace Objects
   <Serializable(), DataContract(), DebuggerStepThrough()> _
   Public Class UserSettings

      ''' <summary>
      ''' EmitDefaultValue:=True here, so a count of 0 is still written; the other two members are
      ''' left out when they hold their default of 0 or Nothing.
      ''' </summary>
      <DataMember(Name:="MaxSearchCount", EmitDefaultValue:=True)> _
      Protected m_MaxSearchCount As Integer = 10
      <DataMember(Name:="LastSearchIndex", EmitDefaultValue:=False)> _
      Protected m_LastSearchIndex As Integer = 0
      ''' <summary>
      ''' The list initializer does not run under the data contract serializer, so a message without
      ''' SearchItems leaves this property Nothing.
      ''' </summary>
      <DataMember(Name:="SearchItems", EmitDefaultValue:=False)> _
      Protected m_SearchItems As New List(Of SearchString)

      Public Property MaxSearchCount As Integer
         Get
            Return m_MaxSearchCount
         End Get
         Set(Value As Integer)
            m_MaxSearchCount = Value
         End Set
      End Property

      Public Property LastSearchIndex As Integer
         Get
            Return m_LastSearchIndex
         End Get
         Set(Value As Integer)
            m_LastSearchIndex = Value
         End Set
      End Property

      Public Property SearchItems As List(Of SearchString)
         Get
            Return m_SearchItems
         End Get
         Set(Value As List(Of SearchString))
            m_SearchItems = Value
         End Set
      End Property
   End Class
End Namespace
