' Three persisted activity records are defined, one per level of a claim: the claim itself, one
' claimant, and one feature under a claimant. Each deeper level repeats the parent's identifying
' columns and adds its own number column. All three classes keep their values in protected fields
' tagged both for the database column (DataField) and for data-contract serialization
' (DataMember). Public properties read those fields directly and write through the inherited
' SetFieldValue, passing the property name. Matching serialization callbacks in each class turn
' blank text into Nothing just before writing and back into String.Empty afterwards and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Activity

    ''' <summary>
    ''' Activity row tied to a whole claim; the trailing DataTable arguments name claimcontrol_id
    ''' and num, the same two columns the ClaimControlId and ActivityNum fields map to.
    ''' </summary>
    <Serializable(),
    DataContract(Name:="ClaimActivity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlActivity", "", "claimcontrol_id", "num")>
    Public Class ClaimActivity : Inherits InsTableObject

#Region "Declarations"
        ''' <summary>
        ''' Because EmitDefaultValue is False on every member here, a zero id, a Nothing string or
        ''' an unset Date is left out of the serialized form rather than written as a default.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32
        <DataField("claimactivitycode_id")>
        <DataMember(Name:="ClaimActivityCodeId", EmitDefaultValue:=False)>
        Protected m_ClaimActivityCodeId As Int32
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Int32
        ''' <summary>
        ''' Stored in column num but serialized under the name ActivityNum, so the column name and
        ''' the contract name differ for this member.
        ''' </summary>
        <DataField("num")>
        <DataMember(Name:="ActivityNum", EmitDefaultValue:=False)>
        Protected m_ActivityNum As Int32
        ''' <summary>
        ''' UserName and ActivityCodeDscr carry no DataField attribute, so unlike the neighbouring
        ''' fields they are tied to no column by this class's attributes and travel only through
        ''' serialization.
        ''' </summary>
        <DataMember(Name:="UserName", EmitDefaultValue:=False)>
        Protected m_UserName As String
        <DataMember(Name:="ActivityCodeDescription", EmitDefaultValue:=False)>
        Protected m_ActivityCodeDscr As String
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        ''' <summary>
        ''' Both transfer fields use a lower-case first letter in their contract names
        ''' (transferToUsersId, transferFromUsersId), while their properties start upper-case;
        ''' callers reading the serialized form must use the contract spelling.
        ''' </summary>
        <DataField("transfer_to_users_id")>
        <DataMember(Name:="transferToUsersId", EmitDefaultValue:=False)>
        Protected m_transferToUsersId As Int32
        <DataField("transfer_from_users_id")>
        <DataMember(Name:="transferFromUsersId", EmitDefaultValue:=False)>
        Protected m_transferFromUsersId As Int32
        <DataField("claimpersonneltype_id")>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelTypeId As Int32
        ''' <summary>
        ''' Declared as Date, which is the same type as the DateTime used by the Added property; an
        ''' unset value (Date.MinValue) is omitted on serialization.
        ''' </summary>
        <DataField("added")>
        <DataMember(Name:="Added", EmitDefaultValue:=False)>
        Protected m_Added As Date
#End Region

#Region "Constructors"

        ''' <summary>
        ''' Leaves every Int32 at 0, every string at Nothing and Added at Date.MinValue; the string
        ''' fields stay Nothing until a serialization callback runs.
        ''' </summary>
        Public Sub New()
            'Do Nothing
        End Sub

        ''' <summary>
        ''' Stores the enum's underlying integer straight into the field instead of going through
        ''' the ClaimActivityCodeId setter, so SetFieldValue is not called for this initial value.
        ''' </summary>
        Public Sub New(activityCode As Enums.Claims.ClaimsActivityCode)
            m_ClaimActivityCodeId = activityCode
        End Sub

#End Region

#Region " DataMember Properties "

        ''' <summary>
        ''' Every property below follows the same pattern: the getter returns the field as is, and
        ''' the setter hands the field, the new value and the property's own name to SetFieldValue.
        ''' </summary>
        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Public Property ClaimActivityCodeId As Int32
            Get
                Return m_ClaimActivityCodeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimActivityCodeId, value, "ClaimActivityCodeId")
            End Set
        End Property

        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property ActivityNum As Int32
            Get
                Return m_ActivityNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ActivityNum, value, "ActivityNum")
            End Set
        End Property

        ''' <summary>
        ''' On a freshly constructed object this returns Nothing, because nothing assigns m_UserName
        ''' before a serialization callback; after a serialization or deserialization pass it
        ''' returns at least String.Empty.
        ''' </summary>
        Public Property UserName As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                SetFieldValue(m_UserName, value, "UserName")
            End Set
        End Property

        Public Property ActivityCodeDscr As String
            Get
                Return m_ActivityCodeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_ActivityCodeDscr, value, "ActivityCodeDscr")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        Public Property TransferToUsersId As Int32
            Get
                Return m_transferToUsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_transferToUsersId, value, "TransferToUsersId")
            End Set
        End Property

        Public Property TransferFromUsersId As Int32
            Get
                Return m_transferFromUsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_transferFromUsersId, value, "TransferFromUsersId")
            End Set
        End Property

        Public Property ClaimPersonnelTypeId As Int32
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimPersonnelTypeId, value, "ClaimPersonnelTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Backed by the Date field m_Added, which maps to column added.
        ''' </summary>
        Public Property Added As DateTime
            Get
                Return m_Added
            End Get
            Set(value As DateTime)
                SetFieldValue(m_Added, value, "Added")
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Runs just before serialization. It sets blank strings to Nothing so that, with
        ''' EmitDefaultValue False, they are omitted from the output. For example, a Description of
        ''' "   " becomes Nothing and no Description element is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_UserName) Then m_UserName = Nothing
            If String.IsNullOrWhiteSpace(m_ActivityCodeDscr) Then m_ActivityCodeDscr = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub
        ''' <summary>
        ''' Runs after serialization to restore the strings the previous callback cleared. The
        ''' original text is not kept, so a Description that was "   " beforehand is String.Empty
        ''' afterwards.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_ActivityCodeDscr Is Nothing Then m_ActivityCodeDscr = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' Members omitted on the wire deserialize as Nothing; this replaces them with
        ''' String.Empty, so readers of a deserialized object never see Nothing in these three
        ''' strings.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_ActivityCodeDscr Is Nothing Then m_ActivityCodeDscr = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Activity row for one claimant on a claim. It adds claimant_num between the claim id and num
    ''' in its DataTable arguments, and it has no transfer or personnel-type fields.
    ''' </summary>
    <Serializable(),
    DataContract(Name:="ClaimantActivity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimantActivity", "", "claimcontrol_id", "claimant_num", "num")>
    Public Class ClaimantActivity : Inherits InsTableObject

#Region "Declarations"
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32
        ''' <summary>
        ''' Claimant number within the claim, serialized as ClaimantNum and omitted when 0.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Int32
        <DataField("added")>
        <DataMember(Name:="Added", EmitDefaultValue:=False)>
        Protected m_Added As Date
        <DataField("claimactivitycode_id")>
        <DataMember(Name:="ClaimActivityCodeId", EmitDefaultValue:=False)>
        Protected m_ClaimActivityCodeId As Int32
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Int32
        <DataField("num")>
        <DataMember(Name:="ActivityNum", EmitDefaultValue:=False)>
        Protected m_ActivityNum As Int32
        <DataMember(Name:="UserName", EmitDefaultValue:=False)>
        Protected m_UserName As String
        <DataMember(Name:="ActivityCodeDescription", EmitDefaultValue:=False)>
        Protected m_ActivityCodeDscr As String
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
#End Region

#Region "Constructors"

        ''' <summary>
        ''' This class has no constructor taking an activity code, so ClaimActivityCodeId must be
        ''' set through its property.
        ''' </summary>
        Public Sub New()
            'Do Nothing
        End Sub

#End Region
#Region "DataMember Properties"

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        ''' <summary>
        ''' Property wrapper over claimant_num, following the same getter and SetFieldValue pattern
        ''' as the other properties.
        ''' </summary>
        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum")
            End Set
        End Property

        Public Property Added As DateTime
            Get
                Return m_Added
            End Get
            Set(value As DateTime)
                SetFieldValue(m_Added, value, "Added")
            End Set
        End Property

        Public Property ClaimActivityCodeId As Int32
            Get
                Return m_ClaimActivityCodeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimActivityCodeId, value, "ClaimActivityCodeId")
            End Set
        End Property

        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property ActivityNum As Int32
            Get
                Return m_ActivityNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ActivityNum, value, "ActivityNum")
            End Set
        End Property

        Public Property UserName As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                SetFieldValue(m_UserName, value, "UserName")
            End Set
        End Property

        Public Property ActivityCodeDscr As String
            Get
                Return m_ActivityCodeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_ActivityCodeDscr, value, "ActivityCodeDscr")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Same blank-to-Nothing handling as in ClaimActivity, covering the same three strings:
        ''' UserName, ActivityCodeDscr and Description.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_UserName) Then m_UserName = Nothing
            If String.IsNullOrWhiteSpace(m_ActivityCodeDscr) Then m_ActivityCodeDscr = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_ActivityCodeDscr Is Nothing Then m_ActivityCodeDscr = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_ActivityCodeDscr Is Nothing Then m_ActivityCodeDscr = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Activity row for one feature under a claimant. Its contract name is ClaimFeatureActivity
    ''' rather than the class name, and its DataTable arguments add claimfeature_num after
    ''' claimant_num. It carries the transfer and personnel-type fields of ClaimActivity plus an
    ''' adjuster type.
    ''' </summary>
    <Serializable(),
DataContract(Name:="ClaimFeatureActivity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeatureActivity", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "num")>
    Public Class FeatureActivity : Inherits InsTableObject

#Region "Declarations"
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Int32
        ''' <summary>
        ''' Feature number within the claimant, mapped to column claimfeature_num.
        ''' </summary>
        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Int32
        <DataField("added")>
        <DataMember(Name:="Added", EmitDefaultValue:=False)>
        Protected m_Added As Date
        <DataField("claimactivitycode_id")>
        <DataMember(Name:="ClaimActivityCodeId", EmitDefaultValue:=False)>
        Protected m_ClaimActivityCodeId As Int32
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Int32
        <DataField("num")>
        <DataMember(Name:="ActivityNum", EmitDefaultValue:=False)>
        Protected m_ActivityNum As Int32
        <DataMember(Name:="UserName", EmitDefaultValue:=False)>
        Protected m_UserName As String
        <DataMember(Name:="ActivityCodeDescription", EmitDefaultValue:=False)>
        Protected m_ActivityCodeDscr As String
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        <DataField("transfer_to_users_id")>
        <DataMember(Name:="transferToUsersId", EmitDefaultValue:=False)>
        Protected m_transferToUsersId As Int32
        <DataField("transfer_from_users_id")>
        <DataMember(Name:="transferFromUsersId", EmitDefaultValue:=False)>
        Protected m_transferFromUsersId As Int32
        <DataField("claimpersonneltype_id")>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelTypeId As Int32
        ''' <summary>
        ''' Typed as an enum rather than Int32, unlike the other id fields. With EmitDefaultValue
        ''' False it is omitted whenever it holds the enum's zero value.
        ''' </summary>
        <DataField("claimAdjustertype_id")>
        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimAdjusterTypeId As Enums.Claims.ClaimsAdjusterType
#End Region

#Region "Constructors"

        Public Sub New()
            'Do Nothing
        End Sub

#End Region
#Region "Properties"

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum")
            End Set
        End Property

        Public Property ClaimFeatureNum As Int32
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum")
            End Set
        End Property

        Public Property Added As DateTime
            Get
                Return m_Added
            End Get
            Set(value As DateTime)
                SetFieldValue(m_Added, value, "Added")
            End Set
        End Property

        Public Property ClaimActivityCodeId As Int32
            Get
                Return m_ClaimActivityCodeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimActivityCodeId, value, "ClaimActivityCodeId")
            End Set
        End Property

        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property ActivityNum As Int32
            Get
                Return m_ActivityNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ActivityNum, value, "ActivityNum")
            End Set
        End Property

        Public Property UserName As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                SetFieldValue(m_UserName, value, "UserName")
            End Set
        End Property

        Public Property ActivityCodeDscr As String
            Get
                Return m_ActivityCodeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_ActivityCodeDscr, value, "ActivityCodeDscr")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        Public Property TransferToUsersId As Int32
            Get
                Return m_transferToUsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_transferToUsersId, value, "TransferToUsersId")
            End Set
        End Property

        Public Property TransferFromUsersId As Int32
            Get
                Return m_transferFromUsersId
            End Get
            Set(value As Int32)
                SetFieldValue(m_transferFromUsersId, value, "TransferFromUsersId")
            End Set
        End Property

        Public Property ClaimPersonnelTypeId As Int32
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimPersonnelTypeId, value, "ClaimPersonnelTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Exposes the enum type directly, so callers set it with an
        ''' Enums.Claims.ClaimsAdjusterType value rather than a raw integer.
        ''' </summary>
        Public Property ClaimAdjusterTypeId As Enums.Claims.ClaimsAdjusterType
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(value As Enums.Claims.ClaimsAdjusterType)
                SetFieldValue(m_ClaimAdjusterTypeId, value, "ClaimAdjusterTypeId")
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Same blank-to-Nothing handling before writing, and String.Empty restoration afterwards
        ''' and after reading, as in the other two activity classes.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_UserName) Then m_UserName = Nothing
            If String.IsNullOrWhiteSpace(m_ActivityCodeDscr) Then m_ActivityCodeDscr = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_ActivityCodeDscr Is Nothing Then m_ActivityCodeDscr = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_ActivityCodeDscr Is Nothing Then m_ActivityCodeDscr = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

End Namespace
