' Holds a display summary of an additional interest list: its id, its current name and address,
' and the per-change detail items. KnownType registers the detail item type with the data contract
' serializer.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization

Namespace Objects.Policy
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DebuggerDisplay("{DebuggerDisplay, nq}")>
<KnownType(GetType(AdditionalInterestListHistoryDisplayDetailItem))>
Public Class AdditionalInterestListHistoryDisplay

   <DataMember(EmitDefaultValue:=False)>
   Public Property AdditionalInterestListId As Integer

   <DataMember(EmitDefaultValue:=False)>
   Public Property CurrentDisplayAddress As String

   <DataMember(EmitDefaultValue:=False)>
   Public Property CurrentDisplayName As String

   ''' <summary>
   ''' DebuggerDisplay reads this property, but it carries no DataMember attribute, so it is never
   ''' serialized.
   ''' </summary>
   Public ReadOnly Property DebuggerDisplay As String
      Get
         Return $"{AdditionalInterestListId}, {CurrentDisplayName}"
      End Get
   End Property

   ''' <summary>
   ''' Constructed instances start with an empty collection. Data-contract deserialization skips
   ''' initializers, so a payload without Details leaves it Nothing. An empty collection is not a
   ''' default value, so it is still written.
   ''' </summary>
   <DataMember(EmitDefaultValue:=False)>
   Public Property Details As New Collection(Of AdditionalInterestListHistoryDisplayDetailItem)

End Class
End Namespace
