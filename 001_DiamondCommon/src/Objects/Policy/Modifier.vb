Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Namespace Objects.Policy

    ''' <summary>
    ''' The DataTable attribute lists policy_id, policyimage_num and modifier_num for this row.
    ''' IObjWithUnitNum.UnitNum is served by the private ModifierNum property, not by the public
    ''' UnitNum property.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "Modifier")>
    <DataTable("Connection_Company", "Modifier", "", "policy_id", "policyimage_num", "modifier_num")>
    Public Class Modifier
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithAddedDeletedImageNum, IObjWithUnitNum

#Region " Member Variables "
        ''' <summary>
        ''' The field and its property are both Private, so outside code reaches this value only
        ''' through IObjWithUnitNum.UnitNum.
        ''' </summary>
        <DataField("modifier_num")>
        <DataMember(Name:="ModifierNum", EmitDefaultValue:=False)>
        Private m_ModifierNum As IdValue
        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer
        <DataField("modifiergroup_id")>
        <DataMember(Name:="ModifierGroupId", EmitDefaultValue:=False)>
        Private m_ModifierGroupId As Integer
        <DataField("modifierlevel_id")>
        <DataMember(Name:="ModifierLevelId", EmitDefaultValue:=False)>
        Private m_ModifierLevelId As Integer
        <DataField("parent_modifiertype_id")>
        <DataMember(Name:="ParentModifierTypeId", EmitDefaultValue:=False)>
        Private m_ParentModifierTypeId As Integer
        <DataField("modifiertype_id")>
        <DataMember(Name:="ModifierTypeId", EmitDefaultValue:=False)>
        Private m_ModifierTypeId As Integer
        <DataField("modifieroption_id")>
        <DataMember(Name:="ModifierOptionId", EmitDefaultValue:=False)>
        Private m_ModifierOptionId As Integer
        <DataField("modifieroption_dscr")>
        <DataMember(Name:="ModifierOptionDescription", EmitDefaultValue:=False)>
        Private m_ModifierOptionDescription As String
        <DataField("modifieroption_date")>
        <DataMember(Name:="ModifierOptionDate", EmitDefaultValue:=False)>
        Private m_ModifierOptionDate As InsDateTime
        <DataField("checkboxselected")>
        <DataMember(Name:="CheckboxSelected", EmitDefaultValue:=False)>
        Private m_CheckboxSelected As Boolean
        <DataField("radiobutton_id")>
        <DataMember(Name:="RadioButtonId", EmitDefaultValue:=False)>
        Private m_RadioButtonId As Integer
        <DataField("modifier_amount")>
        <DataMember(Name:="ModifierAmount", EmitDefaultValue:=False)>
        Protected m_ModifierAmount As Decimal
        <DataField("added_policyimage_num")>
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer
        <DataField("deleted_policyimage_num")>
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer

#End Region

        Public Sub New()
            MyBase.New()
            m_ModifierOptionDescription = String.Empty
        End Sub

        ''' <summary>
        ''' Returns the name of the private property that implements IObjWithUnitNum.UnitNum. Rename
        ''' this string and ModifierNum together.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "ModifierNum"
        End Function
        ''' <summary>
        ''' Must match the DataField name on m_ModifierNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "modifier_num"
        End Function

        ''' <summary>
        ''' <para>Gets or sets the ModifierNum member.</para>
        ''' <para>Maps to db field modifier_num of type: INTEGER.</para>
        ''' </summary>
        Private Property ModifierNum() As IdValue Implements IObjWithUnitNum.UnitNum
            Get
                ' Created on first read, so the interface's UnitNum never yields Nothing, even
                ' after deserialization omitted the member.
                If m_ModifierNum Is Nothing Then m_ModifierNum = New IdValue
                Return m_ModifierNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ModifierNum, value, "ModifierNum", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the UnitNum member.</para>
        ''' <para>Maps to db field unit_num of type: INTEGER.</para>
        ''' </summary>
        Public Property UnitNum() As Integer
            Get
                ' This is a separate Integer mapped to unit_num and is not the interface's
                ' UnitNum, which ModifierNum supplies.
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the PackagePartNum member.</para>
        ''' <para>Maps to db field packagepart_num of type: INTEGER.</para>
        ''' </summary>
        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the ModifierGroupId member.</para>
        ''' <para>Maps to db field modifiergroup_id of type: INTEGER.</para>
        ''' </summary>
        Public Property ModifierGroupId() As Integer
            Get
                Return m_ModifierGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ModifierGroupId, value, "ModifierGroupId", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the ModifierLevelId member.</para>
        ''' <para>Maps to db field modifierlevel_id of type: INTEGER.</para>
        ''' </summary>
        Public Property ModifierLevelId() As Integer
            Get
                Return m_ModifierLevelId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ModifierLevelId, value, "ModifierLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the ParentModifierTypeId member.</para>
        ''' <para>Maps to db field parent_modifiertype_id of type: INTEGER.</para>
        ''' </summary>
        Public Property ParentModifierTypeId() As Integer
            Get
                Return m_ParentModifierTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ParentModifierTypeId, value, "ParentModifierTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the ModifierTypeId member.</para>
        ''' <para>Maps to db field modifiertype_id of type: INTEGER.</para>
        ''' </summary>
        Public Property ModifierTypeId() As Integer
            Get
                Return m_ModifierTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ModifierTypeId, value, "ModifierTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the ModifierOptionId member.</para>
        ''' <para>Maps to db field modifieroption_id of type: INTEGER.</para>
        ''' </summary>
        Public Property ModifierOptionId() As Integer
            Get
                Return m_ModifierOptionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ModifierOptionId, value, "ModifierOptionId", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the ModifierOptionDescription member.</para>
        ''' <para>Maps to db field modifieroption_dscr of type: VARCHAR.</para>
        ''' </summary>
        Public Property ModifierOptionDescription() As String
            Get
                Return m_ModifierOptionDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ModifierOptionDescription, value, "ModifierOptionDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the ModifierOptionDate member.</para>
        ''' <para>Maps to db field modifieroption_date of type: DATETIME.</para>
        ''' </summary>
        Public Property ModifierOptionDate() As InsDateTime
            Get
                Return m_ModifierOptionDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ModifierOptionDate, value, "ModifierOptionDate", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the CheckboxSelected member.</para>
        ''' <para>Maps to db field checkboxselected of type: BIT.</para>
        ''' </summary>
        Public Property CheckboxSelected() As Boolean
            Get
                Return m_CheckboxSelected
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_CheckboxSelected, value, "CheckboxSelected", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the RadioButtonId member.</para>
        ''' <para>Maps to db field radiobutton_id of type: INTEGER.</para>
        ''' </summary>
        Public Property RadioButtonId() As Integer
            Get
                Return m_RadioButtonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RadioButtonId, value, "RadioButtonId", True)
            End Set
        End Property


        ''' <summary>
        ''' <para>Gets or sets the ModifierAmount member.</para>
        ''' <para>Maps to db field modifier_amount of type: DECIMAL.</para>
        ''' </summary>
        Public Property ModifierAmount() As Decimal
            Get
                Return m_ModifierAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_ModifierAmount, value, "ModifierAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the AddedImageNum member.</para>
        ''' <para>Maps to db field added_policyimage_num of type: INTEGER.</para>
        ''' </summary>
        Public Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' <para>Gets or sets the DeletedImageNum member.</para>
        ''' <para>Maps to db field deleted_policyimage_num of type: INTEGER.</para>
        ''' </summary>
        Public Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary>
        '''  Meant to return whether or not the member variable is filled in with data.
        ''' </summary>
        Public Overrides ReadOnly Property IsEmpty As Boolean
            Get
                ' IsEmpty is True exactly when HasModifier finds none of its six values set.
                ' ModifierTypeId, group, level, unit and image numbers play no part.
                Return Not HasModifier()
            End Get
        End Property
        ''' <summary>
        '''  Refactoring method added to work with IsEmpty.
        ''' </summary>
        Private Function HasModifier() As Boolean
            ' The thresholds are strict. A ModifierOptionId of 0 or 1 counts as unset.
            ' ModifierAmount must be above 0, so an amount of -5 with nothing else set still
            ' leaves IsEmpty True. A date must be later than 1/1/1800 to count. The description
            ' test is IsNullOrEmpty, so "  " counts as set, although a serialization round turns
            ' it into "".
            If (ModifierOptionId > 1 OrElse CheckboxSelected OrElse Not String.IsNullOrEmpty(ModifierOptionDescription) OrElse ModifierOptionDate > #1/1/1800# _
                                         OrElse RadioButtonId > 0 OrElse ModifierAmount > 0) Then
                Return True
            Else
                Return False
            End If
        End Function
        ''' <summary>
        '''  Clears out the modifier's values.
        ''' </summary>
        Public Sub Clear()
            ' Nothing on Integer, Boolean and Decimal assigns 0, False and 0. Clear resets the
            ' same six values that HasModifier reads, so keep the two lists in step. These
            ' assignments go through the setters, so each one passes through SetFieldValue like
            ' any other change. Type, group, level, unit and image numbers are left as they are.
            ModifierOptionId = Nothing
            CheckboxSelected = Nothing
            ModifierOptionDescription = String.Empty
            ModifierOptionDate = InsDateTime.Empty
            RadioButtonId = Nothing
            ModifierAmount = Nothing
        End Sub

#Region "Serialization"

        ''' <summary>
        ''' Called by serializer before serializing; coerce empty strings and empty dates to null
        ''' </summary>
        ''' <remarks>This reduces a large amount of unnecessary empty attributes and nodes from appearing in the serialized xml</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text is nulled and omitted, then OnSerializedMethod sets it back to
            ' "".
            If String.IsNullOrWhiteSpace(m_ModifierOptionDescription) Then
                m_ModifierOptionDescription = Nothing
            End If
            ' The date is changed in place. OnSerializedMethod and OnDeserializedMethod undo it
            ' with SetToEmpty.
            If m_ModifierOptionDate.IsEmpty Then
                m_ModifierOptionDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Called at end of serialization to restore empty strings and Null date from JSON serialization prep
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' OnSerializingMethod changed this same instance, so this pass is what stops it
            ' keeping Nothing after being sent.
            If m_ModifierOptionDescription Is Nothing Then
                m_ModifierOptionDescription = String.Empty
            End If
            If m_ModifierOptionDate.IsNothing Then
                m_ModifierOptionDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Called at end of deserialization to restore empty strings and Null date from JSON serialization prep
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A member omitted from the payload arrives as Nothing, and the constructor's ""
            ' default is not applied during deserialization.
            If m_ModifierOptionDescription Is Nothing Then
                m_ModifierOptionDescription = String.Empty
            End If
            If m_ModifierOptionDate.IsNothing Then
                m_ModifierOptionDate.SetToEmpty()
            End If
        End Sub
#End Region

    End Class
End Namespace
