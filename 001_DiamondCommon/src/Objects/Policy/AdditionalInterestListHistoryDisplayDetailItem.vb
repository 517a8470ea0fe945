' Records one change to an additional interest list: its history type id, before and after text,
' description, change date and login name. Members that hold their type's default value are left
' out of the data contract.
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization

Namespace Objects.Policy
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DebuggerDisplay("{DebuggerDisplay, nq}")>
Public Class AdditionalInterestListHistoryDisplayDetailItem

   <DataMember(EmitDefaultValue:=False)>
   Public Property AdditionalInterestListHistoryTypeId As Integer

   <DataMember(EmitDefaultValue:=False)>
   Public Property After As String

   <DataMember(EmitDefaultValue:=False)>
   Public Property Before As String

   ''' <summary>
   ''' With EmitDefaultValue False, an unset date equal to DateTime's default is omitted from the
   ''' output.
   ''' </summary>
   <DataMember(EmitDefaultValue:=False)>
   Public Property ChangeDate As DateTime

   Public ReadOnly Property DebuggerDisplay As String
      Get
         Dim addInterestListType As AdditionalInterestListHistoryType
         ' The stored integer is converted to the history type enum through its string form. If
         ' parsing fails, None is used, and the date is shown with that value's description.
         If Not AdditionalInterestListHistoryType.TryParse(AdditionalInterestListHistoryTypeId.ToString(), addInterestListType) Then
            addInterestListType = AdditionalInterestListHistoryType.None
         End If
         Return $"{ChangeDate}, {addInterestListType.GetDescription()}"
      End Get
   End Property

   <DataMember(EmitDefaultValue:=False)>
   Public Property Description As String

   <DataMember(EmitDefaultValue:=False)>
   Public Property LoginName As String


End Class
End Namespace
