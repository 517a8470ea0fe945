' Maps one scheduled item row, keyed by policy, policy image and item number, to a tracked,
' data-contract-serializable object with two linked child collections. Each property setter passes
' its value through SetFieldValue from the base class under a tracked name. The Children registry
' exposes the modifier and additional-interest collections by name, through getter and setter
' delegates. A set of serialization callbacks turns blank descriptions and empty dates into
' Nothing just while the object is written. They restore them afterwards, so code in memory sees
' String.Empty and an empty date rather than Nothing.
Namespace Objects.Policy
<System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Attributes.DataTable("Connection_Company", "ScheduledItems", "", {"policy_id", "policyimage_num", "scheduleditems_num"})> _
Partial Public Class ScheduledItem
    Inherits InsPolicyDetailTableObject
    Implements Interfaces.IPDetObjWithModifiers, Interfaces.IPDetObjWithAddedDeletedImageNum

#Region "Private Member Varaibles"
    ''' <summary>
    ''' Third column of the composite key in the DataTable attribute; the same name and column are
    ''' what ParentUnitNumPropertyName and ParentUnitNumFieldName return.
    ''' </summary>
    <Attributes.DataField("scheduleditems_num")> <Runtime.Serialization.DataMember(name:="ScheduledItemsNum", EmitDefaultValue:=False)> _
    Protected m_ScheduledItemsNum As IdValue
    <Attributes.DataField("scheduleditemscategory_id")> <Runtime.Serialization.DataMember(name:="ScheduledItemsCategoryId", EmitDefaultValue:=False)> _
    Protected m_ScheduledItemsCategoryId As Integer
    <Attributes.DataField("scheduleditemstype_id")> <Runtime.Serialization.DataMember(name:="ScheduledItemsTypeId", EmitDefaultValue:=False)> _
    Protected m_ScheduledItemsTypeId As Integer
    <Attributes.DataField("dscr")> <Runtime.Serialization.DataMember(name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String = String.Empty
    <Attributes.DataField("dscr2")> <Runtime.Serialization.DataMember(name:="Dscr2", EmitDefaultValue:=False)> _
    Protected m_Description2 As String = String.Empty
    <Attributes.DataField("amount")> <Runtime.Serialization.DataMember(name:="Amount", EmitDefaultValue:=False)> _
    Protected m_Amount As Decimal
    <Attributes.DataField("date")> <Runtime.Serialization.DataMember(name:="ItemDate", EmitDefaultValue:=False)> _
    Protected m_ItemDate As InsDateTime
    <Attributes.DataField("checkbox")> <Runtime.Serialization.DataMember(name:="Checkbox", EmitDefaultValue:=False)> _
    Protected m_Checkbox As Boolean
    <Attributes.DataField("scheduleditemscombo_id")> <Runtime.Serialization.DataMember(name:="ScheduledItemsComboId", EmitDefaultValue:=False)> _
    Protected m_ScheduledItemsComboId As Integer
    <Attributes.DataField("breakage")> <Runtime.Serialization.DataMember(Name:="Breakage", EmitDefaultValue:=False)> _
    Protected m_Breakage As Boolean
    <Attributes.DataField("breakage_premium_fullterm")> <Runtime.Serialization.DataMember(name:="BreakagePremiumFullTerm", EmitDefaultValue:=False)> _
    Protected m_BreakagePremiumFullTerm As Decimal
    <Attributes.DataField("premium_fullterm")> <Runtime.Serialization.DataMember(name:="PremiumFullTerm", EmitDefaultValue:=False)> _
    Protected m_PremiumFullTerm As Decimal
    <Attributes.DataField("item_year")> <Runtime.Serialization.DataMember(name:="Year", EmitDefaultValue:=False)> _
    Protected m_Year As Short
    <Attributes.DataField("added_policyimage_num")> <Runtime.Serialization.DataMember(name:="AddedImageNum", EmitDefaultValue:=False)> _
    Protected m_AddedImageNum As Integer
    <Attributes.DataField("deleted_policyimage_num")> <Runtime.Serialization.DataMember(name:="DeletedImageNum", EmitDefaultValue:=False)> _
    Protected m_DeletedImageNum As Integer

#End Region

#Region "PropertiesImpl"
    ''' <summary>
    ''' Returns this item's own number property name, which matches the DataMember name on
    ''' m_ScheduledItemsNum rather than the UnitNum property name.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjBase.ParentUnitNumPropertyName
        Return "ScheduledItemsNum"
    End Function
    ''' <summary>
    ''' Returns the column name used in both the DataTable key list and the DataField on
    ''' m_ScheduledItemsNum.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjBase.ParentUnitNumFieldName
        Return "scheduleditems_num"
    End Function
    Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjBase.SetParentNums
        Throw New NotImplementedException
    End Sub
#End Region

    ''' <summary>
    ''' The getter creates an IdValue on first read, so callers never get Nothing. The setter
    ''' records the change under "ScheduledItemsNum", not "UnitNum".
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_ScheduledItemsNum Is Nothing Then m_ScheduledItemsNum = New IdValue
            Return m_ScheduledItemsNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_ScheduledItemsNum, value, "ScheduledItemsNum", True)
        End Set
    End Property

    Public Property ScheduledItemsCategoryId As Integer
        Get
            Return m_ScheduledItemsCategoryId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_ScheduledItemsCategoryId, value, "ScheduledItemsCategoryId", True)
        End Set
    End Property

    Public Property ScheduledItemsTypeId As Integer
        Get
            Return m_ScheduledItemsTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_ScheduledItemsTypeId, value, "ScheduledItemsTypeId", True)
        End Set
    End Property

    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Description, value, "Description", True)
        End Set
    End Property

    Public Property Description2 As String
        Get
            Return m_Description2
        End Get
        Set(value As String)
            ' The tracked name is "Description2" while the serialized member name is "Dscr2".
            SetFieldValue(Of String)(m_Description2, value, "Description2", True)
        End Set
    End Property

    Public Property Amount As Decimal
        Get
            Return m_Amount
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
        End Set
    End Property

    Public Property ItemDate As InsDateTime
        Get
            Return m_ItemDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_ItemDate, value, "ItemDate", True)
        End Set
    End Property

    Public Property Checkbox As Boolean
        Get
            Return m_Checkbox
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Checkbox, value, "Checkbox", True)
        End Set
    End Property

    Public Property ScheduledItemsComboId As Integer
        Get
            Return m_ScheduledItemsComboId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ScheduledItemsComboId, value, "ScheduledItemsComboId", True)
        End Set
    End Property

    Public Property Breakage As Boolean
        Get
            Return m_Breakage
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Breakage, value, "Breakage", True)
        End Set
    End Property

    Public Property BreakagePremiumFullTerm As Decimal
        Get
            Return m_BreakagePremiumFullTerm
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_BreakagePremiumFullTerm, value, "BreakagePremiumFullTerm", True)
        End Set
    End Property

    Public Property PremiumFullTerm As Decimal
        Get
            Return m_PremiumFullTerm
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_PremiumFullTerm, value, "PremiumFullTerm", True)
        End Set
    End Property

    Public Property Year As Short
        Get
            Return m_Year
        End Get
        Set(value As Short)
            SetFieldValue(Of Short)(m_Year, value, "Year", True)
        End Set
    End Property

    Public Property AddedImageNum As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
        Get
            Return m_AddedImageNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum", True)
        End Set
    End Property

    Public Property DeletedImageNum As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
        Get
            Return m_DeletedImageNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Link rows are keyed by the item's three key columns plus modifier_num; the second array
    ''' lists the extra columns held on each link row.
    ''' </summary>
    <Attributes.LinkTable("ScheduledItemsModifierLink", {"policy_id", "policyimage_num", "scheduleditems_num", "modifier_num"},
    {
        "detailstatuscode_id",
        "added_date",
        "pcadded_date",
        "last_modified_date"
    })> Public Property Modifiers As InsCollection(Of Modifier) Implements Interfaces.IPDetObjWithModifiers.Modifiers
        Get
            ' Created empty on first read, so a child walk through Children never meets Nothing.
            If m_Modifiers Is Nothing Then m_Modifiers = New InsCollection(Of Modifier)
            Return m_Modifiers
        End Get
        Set(value As InsCollection(Of Modifier))
            ' Collections pass False as the last SetFieldValue argument, where the scalar
            ' properties above pass True.
            SetFieldValue(Of InsCollection(Of Modifier))(m_Modifiers, value, "Modifiers", False)
        End Set
    End Property

    ''' <summary>
    ''' Same link pattern as Modifiers, with packagepart_num as an extra link column; this
    ''' collection belongs to no interface on the class.
    ''' </summary>
    <Attributes.LinkTable("ScheduledItemsAdditionalInterestLink", {"policy_id", "policyimage_num", "scheduleditems_num", "additionalinterest_num"},
    {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> Public Property AdditionalInterests As InsCollection(Of AdditionalInterest)
        Get
            If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
            Return m_AdditionalInterests
        End Get
        Set(value As InsCollection(Of AdditionalInterest))
            SetFieldValue(Of InsCollection(Of AdditionalInterest))(m_AdditionalInterests, value, "AdditionalInterests", False)
        End Set
    End Property

    ''' <summary>
    ''' Built once and cached. It extends the base class's registry with two named entries whose
    ''' getters go through the lazy properties, so reading a child through it creates an empty
    ''' collection if none exists.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of ScheduledItem)(MyBase.Children)
                ' The key matches the tracked name used in the Modifiers setter.
                m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
            End If
            Return m_Children
        End Get
    End Property
    ''' <summary>
    ''' Excluded from serialization, so after deserialization it is Nothing and the Children getter
    ''' rebuilds it on first use.
    ''' </summary>
    <System.NonSerialized> Private m_Children As Children(Of ScheduledItem)
    ''' <summary>
    ''' Written under the property name; EmitDefaultValue:=False leaves out a collection that was
    ''' never created.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
    Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
    <Runtime.Serialization.DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
    Protected m_Modifiers As InsCollection(Of Modifier)

    ''' <summary>
    ''' Runs just before writing. Blank text and an empty date become Nothing so that
    ''' EmitDefaultValue:=False drops them from the output. For example, a Description of three
    ''' spaces is omitted, and after OnSerializedMethod it is String.Empty, not the original spaces.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        ' Set some values to nothing
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        If String.IsNullOrWhiteSpace(m_Description2) Then m_Description2 = Nothing
        If m_ItemDate.IsEmpty() Then m_ItemDate.SetToNothing()

    End Sub

    ''' <summary>
    ''' Runs right after writing and undoes the swap, so the live object again holds String.Empty
    ''' and an empty date. The whitespace-only text cleared during serializing is not brought back.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
      Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Set nothings to empty
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_Description2 Is Nothing Then m_Description2 = String.Empty
        If m_ItemDate.IsNothing Then m_ItemDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Members absent from the input stay Nothing, because data-contract deserialization does not
    ''' run field initializers. This restores the same non-null state that a newly constructed
    ''' object has.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
      Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Set nothings to empty
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_Description2 Is Nothing Then m_Description2 = String.Empty
        If m_ItemDate.IsNothing Then m_ItemDate.SetToEmpty()
    End Sub

End Class
End Namespace
