Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Holds one row linking a policy-level record to an additional interest list. Each field is
    ''' mapped to a database column through DataField and to a data contract name through
    ''' DataMember. Every property setter hands its value, its property name and True to the
    ''' inherited SetFieldValue instead of assigning the field directly. The link's own number is an
    ''' IdValue exposed as UnitNum, and the two ParentUnitNum functions return the column name and
    ''' property name tied to that number. The serialization hooks and SetParentNums meet their
    ''' attributes and interface but perform no work.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "PolicyLevelAdditionalInterestListLink")>
    <DataTable("Connection_Company", "PolicyLevelAdditionalInterestListLink", "", New String() {"policyleveladditionalinterestlistlink_id", "policy_id", "policyimage_num", "policylevel_num", "policyleveladditionalinterestlist_num"})>
    Public Class PolicyLevelAdditionalInterestListLink
        Inherits InsObject
        Implements IPDetObjWithUnitNum


#Region "Fields"

        ''' <summary>
        ''' Because EmitDefaultValue is False, any field still at its default (0 for Int32, Nothing
        ''' for IdValue) is left out of the serialized output. A receiver that gets no PolicyId
        ''' therefore reads 0 after deserialization.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Int32

        <DataField("policyimage_num"), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Int32

        ''' <summary>
        ''' This field is an IdValue rather than an Int32 and starts as Nothing. Its column name is
        ''' the exact string ParentUnitNumFieldName returns, so renaming one means renaming the
        ''' other.
        ''' </summary>
        <DataField("policyleveladditionalinterestlist_num"), DataMember(Name:="PolicyLevelAdditionalInterestListNum", EmitDefaultValue:=False)>
        Protected m_PolicyLevelAdditionalInterestListNum As IdValue

        ''' <summary>
        ''' The column is detailstatuscode_id, but the contract name drops the Id suffix, so the
        ''' database name and the serialized name differ for this field.
        ''' </summary>
        <DataField("detailstatuscode_id"), DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)>
        Protected m_DetailStatusCode As Int32

        <DataField("policylevel_num"), DataMember(Name:="PolicyLevelNum", EmitDefaultValue:=False)>
        Protected m_PolicyLevelNum As Int32

        <DataField("additionalinterestlist_id"), DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)>
        Protected m_AdditionalInterestListId As Int32

        <DataField("display_num"), DataMember(Name:="DisplayNum", EmitDefaultValue:=False)>
        Protected m_DisplayNum As Int32

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Leaves every Int32 field at 0 and the unit number at Nothing.
        ''' </summary>
        Public Sub New()

        End Sub


#End Region

#Region "Properties"

        ''' <summary>
        ''' This must equal the DataField name on m_PolicyLevelAdditionalInterestListNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "policyleveladditionalinterestlist_num"
        End Function

        ''' <summary>
        ''' This must equal the property name passed by the UnitNum setter. The object exposes no
        ''' property with this name; the number is reached through UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "PolicyLevelAdditionalInterestListNum"
        End Function

        ''' <summary>
        ''' Does nothing with parentDatas. PolicyId, PolicyImageNum and PolicyLevelNum therefore
        ''' hold only what was assigned through their own setters.
        ''' </summary>
        Public Sub SetParentNums(parentDatas As ParentData()) Implements IPDetObjWithUnitNum.SetParentNums

        End Sub

        Public Property PolicyId As Int32 Implements Interfaces.IInsPolicyObject.PolicyId
            Get
                Return m_PolicyId
            End Get
            Set(value As Int32)
                ' Routes the change through SetFieldValue with the property name rather than
                ' writing m_PolicyId directly, the same pattern every setter in this class
                ' follows.
                SetFieldValue(Of Int32)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum As Int32 Implements Interfaces.IInsPolicyObject.PolicyImageNum
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the IdValue getters in the other records, this getter does not create a value on
        ''' read. It returns Nothing until the number is set or arrives in a payload.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                Return m_PolicyLevelAdditionalInterestListNum
            End Get
            Set(value As IdValue)
                ' The name passed here is the one ParentUnitNumPropertyName returns, not
                ' "UnitNum", so the two strings must change together.
                SetFieldValue(Of IdValue)(m_PolicyLevelAdditionalInterestListNum, value, "PolicyLevelAdditionalInterestListNum", True)
            End Set
        End Property

        Public Property DetailStatusCode As Int32 Implements Interfaces.IInsPolicyDetailObject.DetailStatusCode
            Get
                Return m_DetailStatusCode
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_DetailStatusCode, value, "DetailStatusCode", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike PolicyId and PolicyImageNum, this property implements no interface member, yet
        ''' its column policylevel_num is listed beside theirs in the DataTable attribute.
        ''' </summary>
        Public Property PolicyLevelNum As Int32
            Get
                Return m_PolicyLevelNum
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_PolicyLevelNum, value, "PolicyLevelNum", True)
            End Set
        End Property

        Public Property AdditionalInterestListId As Int32
            Get
                Return m_AdditionalInterestListId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_AdditionalInterestListId, value, "AdditionalInterestListId", True)
            End Set
        End Property

        Public Property DisplayNum As Int32
            Get
                Return m_DisplayNum
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_DisplayNum, value, "DisplayNum", True)
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' This hook is empty because the class has no string fields to normalize.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Like the serializing hook, this runs after serialization without changing any field.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Nothing is rebuilt after deserialization, so UnitNum stays Nothing and the Int32 fields
        ''' stay 0 whenever the payload omitted them.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
