' Maps one additional-interest row of a policy image, keyed by policy_id, policyimage_num and
' additionalinterest_num, to a data-contract object. Each persisted field pairs a DataField column
' with a DataMember name, and every setter passes its value to SetFieldValue along with the
' member's name. Coverages and modifiers are reached through link tables named in attributes. The
' list, coverages and modifiers are registered as named children so generic code can read and
' replace them. Around DataContract serialization, blank strings and an empty trust-agreement date
' are nulled so they are left out, then restored to empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    ' *****************************************************************************
    ' class: AdditionalInterest
    '
    ' This class is used for importing and exporting business data related to a
    ' policy's additional interests.
    '
    ' *****************************************************************************
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "AdditionalInterest", "", New String() {"policy_id", "policyimage_num", "additionalinterest_num"})> _
    Public Class AdditionalInterest
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum, IPDetObjWithAddedDeletedImageNum, IPDetObjWithCoverages, IPDetObjWithModifiers

#Region "Data Properties"

        ''' <summary>
        ''' Unlike the other IdValue fields this one is created up front. The UnitNum getter still
        ''' checks for Nothing because DataContract deserialization does not run field initializers.
        ''' </summary>
        <DataField("additionalinterest_num"), DataMember(name:="AdditionalInterestNum", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestNum As New IdValue
        ''' <summary>
        ''' Starts as Nothing. The AdditionalInterestListId getter creates it on first read, so
        ''' callers of the property never see Nothing.
        ''' </summary>
        <DataField("additionalinterestlist_id"), DataMember(name:="AdditionalInterestListId", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestListId As IdValue
        <DataField("external_id"), DataMember(name:="ExternalId", EmitDefaultValue:=False)> _
        Protected m_ExternalId As String = String.Empty
        <DataField("loan_amount"), DataMember(name:="LoanAmount", EmitDefaultValue:=False)> _
        Protected m_LoanAmount As Decimal
        <DataField("loan_number"), DataMember(name:="LoanNumber", EmitDefaultValue:=False)> _
        Protected m_LoanNumber As String = String.Empty
        <DataField("description"), DataMember(name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty
        <DataField("interestinproperty"), DataMember(name:="InterestInProperty", EmitDefaultValue:=False)> _
        Protected m_InterestInProperty As Decimal
        ''' <summary>
        ''' Value-typed or not, this field has no initializer. The serialization hooks rely on its
        ''' IsEmpty, IsNothing, SetToNothing and SetToEmpty members to switch it between an empty
        ''' and a nothing state.
        ''' </summary>
        <DataField("trustagreement_date"), DataMember(name:="TrustAgreementDate", EmitDefaultValue:=False)> _
        Protected m_TrustAgreementDate As InsDateTime

        <DataField("additionalinteresttype_id"), DataMember(name:="AdditionalInterestTypeId", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestTypeId As Integer
        <DataField("bill_to"), DataMember(name:="BillTo", EmitDefaultValue:=False)> _
        Protected m_BillTo As Boolean
        <DataField("isaoa"), DataMember(name:="ISAOA", EmitDefaultValue:=False)> _
        Protected m_ISAOA As Boolean
        <DataField("atima"), DataMember(name:="ATIMA", EmitDefaultValue:=False)> _
        Protected m_ATIMA As Boolean
        <DataField("other"), DataMember(name:="Other", EmitDefaultValue:=False)> _
        Protected m_Other As String = String.Empty
        <DataField("has_waiver_of_subrogation"), DataMember(name:="HasWaiverOfSubrogation", EmitDefaultValue:=False)> _
        Protected m_HasWaiverOfSubrogation As Boolean
        ''' <summary>
        ''' Together with DeletedImageNum, this backs the IPDetObjWithAddedDeletedImageNum contract.
        ''' It holds the policy image number at which the row was added.
        ''' </summary>
        <DataField("added_policyimage_num"), DataMember(name:="AddedImageNum", EmitDefaultValue:=False)> _
        Protected m_AddedImageNum As Integer
        <DataField("deleted_policyimage_num"), DataMember(name:="DeletedImageNum", EmitDefaultValue:=False)> _
        Protected m_DeletedImageNum As Integer
        ''' <summary>
        ''' The PolicyLevelAdditionalInterestListNum getter does not create this lazily, so it can
        ''' return Nothing, unlike the other IdValue properties.
        ''' </summary>
        <DataField("policyleveladditionalinterestlist_num"), DataMember(name:="PolicyLevelAdditionalInterestListNum", EmitDefaultValue:=False)> _
        Protected m_PolicyLevelAdditionalInterestListNum As IdValue

#End Region

#Region "Work-Level and Link Properties"

        ''' <summary>
        ''' This field and m_AdditionalInterestList have a DataMember but no DataField. They travel
        ''' in serialized data but map to no column of the AdditionalInterest table.
        ''' </summary>
        <DataMember(name:="OpenToAdditionalInterestLookupOnAdd", EmitDefaultValue:=False)> _
        Protected m_OpenToAdditionalInterestLookupOnAdd As Boolean
        <DataMember(name:="AdditionalInterestList", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestList As AdditionalInterestList

#End Region

#Region "Properties"

        ''' <summary>
        ''' Must match the DataField column of m_AdditionalInterestNum. If that column name changes,
        ''' this string must change with it.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "additionalinterest_num"
        End Function

        ''' <summary>
        ''' Matches the DataMember name and the name UnitNum passes to SetFieldValue, not the CLR
        ''' property name UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "AdditionalInterestNum"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub

        ''' <summary>
        ''' Passes the Coverages property rather than the field, so the generator always gets a
        ''' collection, possibly empty, never Nothing.
        ''' </summary>
        Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
            Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
        End Function

        ''' <summary>
        ''' UnitNum is the only public property over m_AdditionalInterestNum. The getter recreates
        ''' the IdValue if deserialization left it Nothing.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_AdditionalInterestNum Is Nothing Then
                    m_AdditionalInterestNum = New IdValue()
                End If
                Return m_AdditionalInterestNum
            End Get
            Set(ByVal value As IdValue)
                ' Scalar properties pass True as the last SetFieldValue argument. The list and
                ' collection properties below pass False.
                SetFieldValue(m_AdditionalInterestNum, value, "AdditionalInterestNum", True)
            End Set
        End Property

        Public Property AdditionalInterestListId() As IdValue
            Get
                If m_AdditionalInterestListId Is Nothing Then
                    m_AdditionalInterestListId = New IdValue()
                End If
                Return m_AdditionalInterestListId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_AdditionalInterestListId, value, "AdditionalInterestListId", True)
            End Set
        End Property

        Public Property ExternalId() As String
            Get
                Return m_ExternalId
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExternalId, value, "ExternalId", True)
            End Set
        End Property

        Public Property LoanAmount() As Decimal
            Get
                Return m_LoanAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_LoanAmount, value, "LoanAmount", True)
            End Set
        End Property

        Public Property LoanNumber() As String
            Get
                Return m_LoanNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LoanNumber, Value, "LoanNumber", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property InterestInProperty() As Decimal
            Get
                Return m_InterestInProperty
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_InterestInProperty, value, "InterestInProperty", True)
            End Set
        End Property

        Public Property TrustAgreementDate As InsDateTime
            Get
                Return m_TrustAgreementDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TrustAgreementDate, value, "TrustAgreementDate", True)
            End Set
        End Property

        Public Property AdditionalInterestTypeId() As Integer
            Get
                Return m_AdditionalInterestTypeId
            End Get
            Set(ByVal value As Integer)
                ' Unlike LoanAmount or HasWaiverOfSubrogation, this setter skips SetFieldValue
                ' when the value is unchanged, so assigning the current value has no effect.
                If value <> m_AdditionalInterestTypeId Then
                    SetFieldValue(m_AdditionalInterestTypeId, value, "AdditionalInterestTypeId", True)
                End If
            End Set
        End Property

        Public Property BillTo As Boolean
            Get
                Return m_BillTo
            End Get
            Set(ByVal Value As Boolean)
                ' The same unchanged-value guard applies here. Assigning the current flag never
                ' reaches SetFieldValue.
                If Value <> m_BillTo Then
                    SetFieldValue(m_BillTo, Value, "BillTo", True)
                End If
            End Set
        End Property

        Public Property ISAOA() As Boolean
            Get
                Return m_ISAOA
            End Get
            Set(ByVal value As Boolean)
                If value <> m_ISAOA Then
                    SetFieldValue(m_ISAOA, value, "ISAOA", True)
                End If
            End Set
        End Property

        Public Property ATIMA() As Boolean
            Get
                Return m_ATIMA
            End Get
            Set(ByVal value As Boolean)
                If value <> m_ATIMA Then
                    SetFieldValue(m_ATIMA, value, "ATIMA", True)
                End If
            End Set
        End Property

        Public Property Other() As String
            Get
                Return m_Other
            End Get
            Set(ByVal value As String)
                ' VB string comparison treats Nothing as "", so the second test is needed. For
                ' example, with m_Other Nothing and value "", the <> test is False, but m_Other Is
                ' Nothing is True, so the field is still set.
                If value <> m_Other OrElse m_Other Is Nothing Then
                    SetFieldValue(m_Other, value, "Other", True)
                End If
            End Set
        End Property

        Public Property HasWaiverOfSubrogation() As Boolean
            Get
                Return m_HasWaiverOfSubrogation
            End Get
            Set(ByVal value As Boolean)
                ' This setter has no unchanged-value guard. Every assignment goes through
                ' SetFieldValue, even with the same value.
                SetFieldValue(m_HasWaiverOfSubrogation, value, "HasWaiverOfSubrogation", True)
            End Set
        End Property

        Public Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        Public Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        Public Property PolicyLevelAdditionalInterestListNum As IdValue
            Get
                Return m_PolicyLevelAdditionalInterestListNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PolicyLevelAdditionalInterestListNum, value, "PolicyLevelAdditionalInterestListNum", True)
            End Set
        End Property

        Public Property OpenToAdditionalInterestLookupOnAdd As Boolean
            Get
                Return m_OpenToAdditionalInterestLookupOnAdd
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_OpenToAdditionalInterestLookupOnAdd, Value, "OpenToAdditionalInterestLookupOnAdd", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an empty AdditionalInterestList on first read, so the child accessor
        ''' registered in Children never yields Nothing.
        ''' </summary>
        Public Property AdditionalInterestList As AdditionalInterestList
            Get
                If m_AdditionalInterestList Is Nothing Then
                    m_AdditionalInterestList = New AdditionalInterestList()
                End If
                Return m_AdditionalInterestList
            End Get
            Set(ByVal Value As AdditionalInterestList)
                ' Passes False like the collection setters, not True like the scalar fields.
                SetFieldValue(m_AdditionalInterestList, Value, "AdditionalInterestList", False)
            End Set
        End Property

#End Region

#Region "Collections"

        ''' <summary>
        ''' Coverages are joined through AdditionalInterestCoverageLink. The first key array
        ''' identifies a link row by policy, image, coverage and additional-interest numbers, and
        ''' the second lists the extra columns carried on the link. CoverageExposure tags these
        ''' coverages with the AdditionalInterest exposure.
        ''' </summary>
        <LinkTable("AdditionalInterestCoverageLink", New String() {"policy_id", "policyimage_num", "coverage_num", "additionalinterest_num"}, New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
        <CoverageExposure(Enums.CoverageExposureID.AdditionalInterest)>
        Public Overloads Property Coverages() As InsCollection(Of Coverage)
            Get
                ' The getter creates the collection lazily. That is why GetCoverageCodeIds and the
                ' Children accessor can read it without a null check.
                If m_Coverages Is Nothing Then
                    m_Coverages = New InsCollection(Of Coverage)
                End If
                Return m_Coverages
            End Get
            Set(ByVal value As InsCollection(Of Coverage))
                SetFieldValue(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        ''' Modifiers use AdditionalInterestModifierLink in the same way. Their extra link columns
        ''' include packagepart_num but not a coverage code.
        ''' </summary>
        <LinkTable("AdditionalInterestModifierLink", New String() {"policy_id", "policyimage_num", "additionalinterest_num", "modifier_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Overloads Property Modifiers() As InsCollection(Of Modifier) Implements IPDetObjWithModifiers.Modifiers
            Get
                If m_Modifiers Is Nothing Then
                    m_Modifiers = New InsCollection(Of Modifier)
                End If
                Return m_Modifiers
            End Get
            Set(ByVal value As InsCollection(Of Modifier))
                SetFieldValue(m_Modifiers, value, "Modifiers", False)
            End Set
        End Property

#End Region

#Region "Children"

        ''' <summary>
        ''' Not serialized and without a DataMember, so it is Nothing after any deserialization. The
        ''' Children getter rebuilds it on first access.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of AdditionalInterest)
        ''' <summary>
        ''' These fields back the Coverages and Modifiers properties. They are serialized under
        ''' those names even though they are declared after the properties.
        ''' </summary>
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
        Protected m_Modifiers As InsCollection(Of Modifier)
        ''' <summary>
        ''' Wraps the base class's child map and adds three entries, each with a getter and a setter
        ''' lambda. The getters go through the lazy properties, and the setters go through
        ''' SetFieldValue, so generic child handling follows the same rules as direct property use.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of AdditionalInterest)(MyBase.Children)
                    m_Children.Add("AdditionalInterestList", Function(x) x.AdditionalInterestList, Sub(x, y) x.AdditionalInterestList = y)
                    m_Children.Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    m_Children.Add("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region "Package"

        ''' <summary>
        ''' Runs before DataContract writes the object. Whitespace-only strings become Nothing and
        ''' an empty date becomes nothing, so EmitDefaultValue:=False leaves those members out of
        ''' the output.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also catches spaces. For example, an ExternalId of "  " is nulled
            ' here and becomes "" in OnSerializedMethod, so serializing changes it in memory.
            If String.IsNullOrWhiteSpace(m_ExternalId) Then
                m_ExternalId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LoanNumber) Then
                m_LoanNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Other) Then
                m_Other = Nothing
            End If
            ' Uses the type's own IsEmpty test rather than a null check to decide whether the date
            ' is left out.
            If m_TrustAgreementDate.IsEmpty Then
                m_TrustAgreementDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Undoes OnSerializingMethod once writing ends, so the live object again holds empty
        ''' strings and an empty date instead of Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ExternalId Is Nothing Then
                m_ExternalId = String.Empty
            End If
            If m_LoanNumber Is Nothing Then
                m_LoanNumber = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Other Is Nothing Then
                m_Other = String.Empty
            End If
            If m_TrustAgreementDate.IsNothing Then
                m_TrustAgreementDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Omitted members arrive as Nothing because field initializers are skipped on
        ''' deserialization. This restores the same empty defaults a newly constructed object has.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ExternalId Is Nothing Then
                m_ExternalId = String.Empty
            End If
            If m_LoanNumber Is Nothing Then
                m_LoanNumber = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Other Is Nothing Then
                m_Other = String.Empty
            End If
            If m_TrustAgreementDate.IsNothing Then
                m_TrustAgreementDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

End Namespace
