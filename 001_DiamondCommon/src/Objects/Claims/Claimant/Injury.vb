' Holds one claimant's injury record as a serializable data object. Each value sits in a protected
' field that is mapped to a database column through DataField and to a data-contract member
' through DataMember, and is exposed through a property. Reads return the field, and four string
' getters first replace Nothing with String.Empty. Every write goes through the inherited
' SetFieldValue with the field, the new value, the property name and True. The contract members
' are the fields themselves, so serialization bypasses the properties. Three callbacks therefore
' turn blank strings into Nothing before writing, and turn Nothing back into String.Empty after
' writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant
''' <summary>
''' Serialized payloads carry the contract name ClaimantInjury and its contract namespace, not the
''' class name. Renaming the class leaves the wire format unchanged, but changing either attribute
''' value breaks exchange with peers that still use the old values. The DataTable attribute names a
''' table and a two-entry array, claimcontrol_id and claimant_num. These are the columns behind the
''' first two properties below, so renaming either column means editing this array as well as that
''' field's DataField.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimantInjury"),
     DataTable("connection_company", "ClaimantInjury", "", New String() {"claimcontrol_id", "claimant_num"})>
Public Class Injury
    Inherits InsObject

    ''' <summary>
    ''' A data-contract deserializer creates instances without running this constructor. Objects
    ''' read that way therefore get none of the String.Empty initializers below, which is why
    ''' OnDeserializedMethod sets those strings itself.
    ''' </summary>
    Public Sub New()
        ' InsObject's constructor runs first. VB then runs this class's field initializers within
        ' this constructor, so every string field declared "= String.Empty" is non-Nothing once
        ' New returns. The four string fields without an initializer are still Nothing at that
        ' point.
        MyBase.New()
    End Sub

#Region " Public Properties "

    ''' <summary>
    ''' EmitDefaultValue False leaves a member out of the serialized output when it holds its type's
    ''' default. For this Integer, 0 is not written, and a reader that finds the member missing
    ''' keeps 0, so zero and absent cannot be told apart on the wire. The same holds for every
    ''' Integer and Byte member below (0) and every Boolean member (False).
    ''' </summary>
    <DataField("claimcontrol_id"), DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> _
    Protected m_ClaimControlId As Integer
    ''' <summary>
    ''' This property and ClaimantNum are backed by the two columns listed in the class's DataTable
    ''' array.
    ''' </summary>
    Public Property ClaimControlId() As Integer
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal value As Integer)
            ' The setter does not assign the field itself; the field, the value and the property
            ' name go to SetFieldValue, which does the store. The name is a plain string literal,
            ' so renaming the property needs this literal changed by hand, and the compiler will
            ' not flag a mismatch. Every setter in the class follows this same pattern with True
            ' as the last argument.
            Me.SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    ''' <summary>
    ''' This is the second column in the DataTable array. Like ClaimControlId, its value 0 is
    ''' dropped from serialized output.
    ''' </summary>
    <DataField("claimant_num"), DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")> _
    Protected m_ClaimantNum As Integer
    Public Property ClaimantNum() As Integer
        Get
            Return m_ClaimantNum
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
        End Set
    End Property

    ''' <summary>
    ''' This field has no initializer, so a new object holds Nothing here until the getter or the
    ''' setter runs. The field maps to the descofinjury column but travels under the contract name
    ''' InjuryDescription, so renaming the column, the contract member or the property changes only
    ''' that one.
    ''' </summary>
    <DataField("descofinjury"), DataMember(EmitDefaultValue:=False, Name:="InjuryDescription")> _
    Protected m_InjuryDescription As String
    Public Property InjuryDescription() As String
        Get
            ' Nothing is replaced by String.Empty through a direct write to the field. A read can
            ' therefore change stored state without passing through SetFieldValue, and callers
            ' never get Nothing from this getter.
            If (m_InjuryDescription Is Nothing) Then m_InjuryDescription = String.Empty
            Return m_InjuryDescription
        End Get
        Set(ByVal value As String)
            ' A whitespace-only value is accepted here, but OnSerializingMethod treats it as
            ' blank. For example, "   " becomes Nothing before writing and String.Empty after
            ' OnSerializedMethod, so the object holds "" once it has been serialized.
            Me.SetFieldValue(Of String)(m_InjuryDescription, value, "InjuryDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' This id is stored as Byte (0 to 255), unlike the Integer category ids below. Under VB's
    ''' default checked conversions, a caller narrowing a larger Integer, such as CByte(300), gets
    ''' an OverflowException before the setter runs.
    ''' </summary>
    <DataField("injurytypecategory_id"), DataMember(EmitDefaultValue:=False, Name:="InjuryTypeCategoryId")> _
    Protected m_InjuryTypeCategoryId As Byte
    Public Property InjuryTypeCategoryId() As Byte
        Get
            Return m_InjuryTypeCategoryId
        End Get
        Set(ByVal value As Byte)
            Me.SetFieldValue(Of Byte)(m_InjuryTypeCategoryId, value, "InjuryTypeCategoryId", True)
        End Set
    End Property

    ''' <summary>
    ''' This nature-of-injury id and the category id below are separate columns and separate
    ''' contract members. Each is written only when it is non-zero.
    ''' </summary>
    <DataField("claimantnatureofinjury_id"), DataMember(EmitDefaultValue:=False, Name:="ClaimantNatureOfInjuryId")> _
    Protected m_ClaimantNatureOfInjuryId As Integer
    Public Property ClaimantNatureOfInjuryId() As Integer
        Get
            Return m_ClaimantNatureOfInjuryId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ClaimantNatureOfInjuryId, value, "ClaimantNatureOfInjuryId", True)
        End Set
    End Property

    <DataField("claimantnatureofinjurycategory_id"), DataMember(EmitDefaultValue:=False, Name:="ClaimantNatureOfInjuryCategoryId")> _
    Protected m_ClaimantNatureOfInjuryCategoryId As Integer
    Public Property ClaimantNatureOfInjuryCategoryId() As Integer
        Get
            Return m_ClaimantNatureOfInjuryCategoryId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ClaimantNatureOfInjuryCategoryId, value, "ClaimantNatureOfInjuryCategoryId", True)
        End Set
    End Property

    ''' <summary>
    ''' This Integer id is omitted from output when 0. The product text fields further down are
    ''' independent strings with their own columns.
    ''' </summary>
    <DataField("medicareproductliabilitytype_id"), DataMember(EmitDefaultValue:=False, Name:="MedicareProductLiabilityTypeId")> _
    Protected m_MedicareProductLiabilityTypeId As Integer
    Public Property MedicareProductLiabilityTypeId() As Integer
        Get
            Return m_MedicareProductLiabilityTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_MedicareProductLiabilityTypeId, value, "MedicareProductLiabilityTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Permanency has no initializer, like InjuryDescription, but none of the serialization
    ''' callbacks touch it. An empty or whitespace value is therefore written out as is, because ""
    ''' is not the String default. A member absent from the input leaves the field Nothing until the
    ''' getter is read.
    ''' </summary>
    <DataField("permanency"), DataMember(EmitDefaultValue:=False, Name:="Permanency")> _
    Protected m_Permanency As String
    Public Property Permanency() As String
        Get
            ' This getter is the only place in the class that turns a deserialized Nothing into
            ' String.Empty for this field.
            If (m_Permanency Is Nothing) Then m_Permanency = String.Empty
            Return m_Permanency
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_Permanency, value, "Permanency", True)
        End Set
    End Property

    ''' <summary>
    ''' InjurySummary has the same lifecycle as Permanency. It has no initializer and no callback
    ''' handling, and relies on its getter to replace Nothing.
    ''' </summary>
    <DataField("injury_summary"), DataMember(EmitDefaultValue:=False, Name:="InjurySummary")> _
    Protected m_InjurySummary As String
    Public Property InjurySummary() As String
        Get
            If (m_InjurySummary Is Nothing) Then m_InjurySummary = String.Empty
            Return m_InjurySummary
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_InjurySummary, value, "InjurySummary", True)
        End Set
    End Property

    ''' <summary>
    ''' IMEResults also depends only on its getter for the Nothing-to-empty rule. The callbacks do
    ''' not reach it, and blank text is serialized as an empty member rather than omitted.
    ''' </summary>
    <DataField("ime_results"), DataMember(EmitDefaultValue:=False, Name:="IMEResults")> _
    Protected m_IMEResults As String
    Public Property IMEResults() As String
        Get
            If (m_IMEResults Is Nothing) Then m_IMEResults = String.Empty
            Return m_IMEResults
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_IMEResults, value, "IMEResults", True)
        End Set
    End Property

    ''' <summary>
    ''' The nineteen ICD-9 slots and the nineteen ICD-10 slots all share one pattern. Each is
    ''' initialized to String.Empty, its getter returns the field unchanged, and the field is listed
    ''' in all three serialization callbacks. Adding a twentieth slot means adding a field, a
    ''' property and one line in each callback.
    ''' </summary>
    <DataField("icd_9_diagnosis_code_1"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode1")> _
    Protected m_ICD9DiagnosisCode1 As String = String.Empty
    Public Property ICD9DiagnosisCode1() As String
        Get
            ' There is no Nothing check here. The String.Empty initializer covers new objects, and
            ' OnDeserializedMethod covers deserialized ones.
            Return m_ICD9DiagnosisCode1
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode1, value, "ICD9DiagnosisCode1", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_2"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode2")> _
    Protected m_ICD9DiagnosisCode2 As String = String.Empty
    Public Property ICD9DiagnosisCode2() As String
        Get
            Return m_ICD9DiagnosisCode2
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode2, value, "ICD9DiagnosisCode2", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_3"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode3")> _
    Protected m_ICD9DiagnosisCode3 As String = String.Empty
    Public Property ICD9DiagnosisCode3() As String
        Get
            Return m_ICD9DiagnosisCode3
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode3, value, "ICD9DiagnosisCode3", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_4"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode4")> _
    Protected m_ICD9DiagnosisCode4 As String = String.Empty
    Public Property ICD9DiagnosisCode4() As String
        Get
            Return m_ICD9DiagnosisCode4
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode4, value, "ICD9DiagnosisCode4", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_5"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode5")> _
    Protected m_ICD9DiagnosisCode5 As String = String.Empty
    Public Property ICD9DiagnosisCode5() As String
        Get
            Return m_ICD9DiagnosisCode5
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode5, value, "ICD9DiagnosisCode5", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_6"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode6")> _
    Protected m_ICD9DiagnosisCode6 As String = String.Empty
    Public Property ICD9DiagnosisCode6() As String
        Get
            Return m_ICD9DiagnosisCode6
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode6, value, "ICD9DiagnosisCode6", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_7"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode7")> _
    Protected m_ICD9DiagnosisCode7 As String = String.Empty
    Public Property ICD9DiagnosisCode7() As String
        Get
            Return m_ICD9DiagnosisCode7
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode7, value, "ICD9DiagnosisCode7", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_8"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode8")> _
    Protected m_ICD9DiagnosisCode8 As String = String.Empty
    Public Property ICD9DiagnosisCode8() As String
        Get
            Return m_ICD9DiagnosisCode8
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode8, value, "ICD9DiagnosisCode8", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_9"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode9")> _
    Protected m_ICD9DiagnosisCode9 As String = String.Empty
    Public Property ICD9DiagnosisCode9() As String
        Get
            Return m_ICD9DiagnosisCode9
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode9, value, "ICD9DiagnosisCode9", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_10"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode10")> _
    Protected m_ICD9DiagnosisCode10 As String = String.Empty
    Public Property ICD9DiagnosisCode10() As String
        Get
            Return m_ICD9DiagnosisCode10
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode10, value, "ICD9DiagnosisCode10", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_11"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode11")> _
    Protected m_ICD9DiagnosisCode11 As String = String.Empty
    Public Property ICD9DiagnosisCode11() As String
        Get
            Return m_ICD9DiagnosisCode11
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode11, value, "ICD9DiagnosisCode11", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_12"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode12")> _
    Protected m_ICD9DiagnosisCode12 As String = String.Empty
    Public Property ICD9DiagnosisCode12() As String
        Get
            Return m_ICD9DiagnosisCode12
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode12, value, "ICD9DiagnosisCode12", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_13"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode13")> _
    Protected m_ICD9DiagnosisCode13 As String = String.Empty
    Public Property ICD9DiagnosisCode13() As String
        Get
            Return m_ICD9DiagnosisCode13
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode13, value, "ICD9DiagnosisCode13", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_14"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode14")> _
    Protected m_ICD9DiagnosisCode14 As String = String.Empty
    Public Property ICD9DiagnosisCode14() As String
        Get
            Return m_ICD9DiagnosisCode14
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode14, value, "ICD9DiagnosisCode14", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_15"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode15")> _
    Protected m_ICD9DiagnosisCode15 As String = String.Empty
    Public Property ICD9DiagnosisCode15() As String
        Get
            Return m_ICD9DiagnosisCode15
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode15, value, "ICD9DiagnosisCode15", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_16"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode16")> _
    Protected m_ICD9DiagnosisCode16 As String = String.Empty
    Public Property ICD9DiagnosisCode16() As String
        Get
            Return m_ICD9DiagnosisCode16
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode16, value, "ICD9DiagnosisCode16", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_17"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode17")> _
    Protected m_ICD9DiagnosisCode17 As String = String.Empty
    Public Property ICD9DiagnosisCode17() As String
        Get
            Return m_ICD9DiagnosisCode17
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode17, value, "ICD9DiagnosisCode17", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_18"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode18")> _
    Protected m_ICD9DiagnosisCode18 As String = String.Empty
    Public Property ICD9DiagnosisCode18() As String
        Get
            Return m_ICD9DiagnosisCode18
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode18, value, "ICD9DiagnosisCode18", True)
        End Set
    End Property

    <DataField("icd_9_diagnosis_code_19"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode19")> _
    Protected m_ICD9DiagnosisCode19 As String = String.Empty
    Public Property ICD9DiagnosisCode19() As String
        Get
            Return m_ICD9DiagnosisCode19
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD9DiagnosisCode19, value, "ICD9DiagnosisCode19", True)
        End Set
    End Property

    ''' <summary>
    ''' Each ICD-10 slot maps to its own icd_10_diagnosis_code_N column and contract member. The
    ''' class does not relate slot N here to slot N of the ICD-9 list, so each list is filled and
    ''' read on its own.
    ''' </summary>
    <DataField("icd_10_diagnosis_code_1"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode1")> _
    Protected m_ICD10DiagnosisCode1 As String = String.Empty
    Public Property ICD10DiagnosisCode1() As String
        Get
            Return m_ICD10DiagnosisCode1
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode1, value, "ICD10DiagnosisCode1", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_2"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode2")> _
    Protected m_ICD10DiagnosisCode2 As String = String.Empty
    Public Property ICD10DiagnosisCode2() As String
        Get
            Return m_ICD10DiagnosisCode2
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode2, value, "ICD10DiagnosisCode2", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_3"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode3")> _
    Protected m_ICD10DiagnosisCode3 As String = String.Empty
    Public Property ICD10DiagnosisCode3() As String
        Get
            Return m_ICD10DiagnosisCode3
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode3, value, "ICD10DiagnosisCode3", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_4"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode4")> _
    Protected m_ICD10DiagnosisCode4 As String = String.Empty
    Public Property ICD10DiagnosisCode4() As String
        Get
            Return m_ICD10DiagnosisCode4
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode4, value, "ICD10DiagnosisCode4", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_5"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode5")> _
    Protected m_ICD10DiagnosisCode5 As String = String.Empty
    Public Property ICD10DiagnosisCode5() As String
        Get
            Return m_ICD10DiagnosisCode5
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode5, value, "ICD10DiagnosisCode5", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_6"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode6")> _
    Protected m_ICD10DiagnosisCode6 As String = String.Empty
    Public Property ICD10DiagnosisCode6() As String
        Get
            Return m_ICD10DiagnosisCode6
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode6, value, "ICD10DiagnosisCode6", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_7"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode7")> _
    Protected m_ICD10DiagnosisCode7 As String = String.Empty
    Public Property ICD10DiagnosisCode7() As String
        Get
            Return m_ICD10DiagnosisCode7
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode7, value, "ICD10DiagnosisCode7", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_8"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode8")> _
    Protected m_ICD10DiagnosisCode8 As String = String.Empty
    Public Property ICD10DiagnosisCode8() As String
        Get
            Return m_ICD10DiagnosisCode8
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode8, value, "ICD10DiagnosisCode8", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_9"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode9")> _
    Protected m_ICD10DiagnosisCode9 As String = String.Empty
    Public Property ICD10DiagnosisCode9() As String
        Get
            Return m_ICD10DiagnosisCode9
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode9, value, "ICD10DiagnosisCode9", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_10"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode10")> _
    Protected m_ICD10DiagnosisCode10 As String = String.Empty
    Public Property ICD10DiagnosisCode10() As String
        Get
            Return m_ICD10DiagnosisCode10
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode10, value, "ICD10DiagnosisCode10", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_11"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode11")> _
    Protected m_ICD10DiagnosisCode11 As String = String.Empty
    Public Property ICD10DiagnosisCode11() As String
        Get
            Return m_ICD10DiagnosisCode11
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode11, value, "ICD10DiagnosisCode11", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_12"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode12")> _
    Protected m_ICD10DiagnosisCode12 As String = String.Empty
    Public Property ICD10DiagnosisCode12() As String
        Get
            Return m_ICD10DiagnosisCode12
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode12, value, "ICD10DiagnosisCode12", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_13"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode13")> _
    Protected m_ICD10DiagnosisCode13 As String = String.Empty
    Public Property ICD10DiagnosisCode13() As String
        Get
            Return m_ICD10DiagnosisCode13
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode13, value, "ICD10DiagnosisCode13", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_14"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode14")> _
    Protected m_ICD10DiagnosisCode14 As String = String.Empty
    Public Property ICD10DiagnosisCode14() As String
        Get
            Return m_ICD10DiagnosisCode14
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode14, value, "ICD10DiagnosisCode14", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_15"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode15")> _
    Protected m_ICD10DiagnosisCode15 As String = String.Empty
    Public Property ICD10DiagnosisCode15() As String
        Get
            Return m_ICD10DiagnosisCode15
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode15, value, "ICD10DiagnosisCode15", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_16"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode16")> _
    Protected m_ICD10DiagnosisCode16 As String = String.Empty
    Public Property ICD10DiagnosisCode16() As String
        Get
            Return m_ICD10DiagnosisCode16
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode16, value, "ICD10DiagnosisCode16", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_17"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode17")> _
    Protected m_ICD10DiagnosisCode17 As String = String.Empty
    Public Property ICD10DiagnosisCode17() As String
        Get
            Return m_ICD10DiagnosisCode17
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode17, value, "ICD10DiagnosisCode17", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_18"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode18")> _
    Protected m_ICD10DiagnosisCode18 As String = String.Empty
    Public Property ICD10DiagnosisCode18() As String
        Get
            Return m_ICD10DiagnosisCode18
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode18, value, "ICD10DiagnosisCode18", True)
        End Set
    End Property

    <DataField("icd_10_diagnosis_code_19"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode19")> _
    Protected m_ICD10DiagnosisCode19 As String = String.Empty
    Public Property ICD10DiagnosisCode19() As String
        Get
            Return m_ICD10DiagnosisCode19
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ICD10DiagnosisCode19, value, "ICD10DiagnosisCode19", True)
        End Set
    End Property

    ''' <summary>
    ''' The four product strings and AllegedCauseOfInjury follow the diagnosis-code pattern. Each is
    ''' initialized to String.Empty, its getter does no Nothing check, and blank values are dropped
    ''' by OnSerializingMethod and restored to String.Empty afterwards.
    ''' </summary>
    <DataField("product_alleged_harm"), DataMember(EmitDefaultValue:=False, Name:="ProductAllegedHarm")> _
    Protected m_ProductAllegedHarm As String = String.Empty
    Public Property ProductAllegedHarm() As String
        Get
            Return m_ProductAllegedHarm
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ProductAllegedHarm, value, "ProductAllegedHarm", True)
        End Set
    End Property

    <DataField("product_manufacturer"), DataMember(EmitDefaultValue:=False, Name:="ProductManufacturer")> _
    Protected m_ProductManufacturer As String = String.Empty
    Public Property ProductManufacturer() As String
        Get
            Return m_ProductManufacturer
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ProductManufacturer, value, "ProductManufacturer", True)
        End Set
    End Property

    <DataField("product_brand_name"), DataMember(EmitDefaultValue:=False, Name:="ProductBrandName")> _
    Protected m_ProductBrandName As String = String.Empty
    Public Property ProductBrandName() As String
        Get
            Return m_ProductBrandName
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ProductBrandName, value, "ProductBrandName", True)
        End Set
    End Property

    <DataField("product_generic_name"), DataMember(EmitDefaultValue:=False, Name:="ProductGenericName")> _
    Protected m_ProductGenericName As String = String.Empty
    Public Property ProductGenericName() As String
        Get
            Return m_ProductGenericName
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_ProductGenericName, value, "ProductGenericName", True)
        End Set
    End Property

    ''' <summary>
    ''' This field is declared after the product fields but appears second in each callback. Order
    ''' does not matter there, because each callback line reads and writes only its own field.
    ''' </summary>
    <DataField("alleged_cause_of_injury"), DataMember(EmitDefaultValue:=False, Name:="AllegedCauseOfInjury")> _
    Protected m_AllegedCauseOfInjury As String = String.Empty
    Public Property AllegedCauseOfInjury() As String
        Get
            Return m_AllegedCauseOfInjury
        End Get
        Set(ByVal value As String)
            Me.SetFieldValue(Of String)(m_AllegedCauseOfInjury, value, "AllegedCauseOfInjury", True)
        End Set
    End Property

    ''' <summary>
    ''' DateOfDeath has no initializer and no serialization callback handling. Unlike
    ''' MaximumMedicalImprovementDate, its state is written and read without the empty/nothing
    ''' switch.
    ''' </summary>
    <DataField("date_of_death"), DataMember(EmitDefaultValue:=False, Name:="DateOfDeath")> _
    Protected m_DateOfDeath As InsDateTime
    Public Property DateOfDeath() As InsDateTime
        Get
            Return m_DateOfDeath
        End Get
        Set(ByVal value As InsDateTime)
            Me.SetFieldValue(Of InsDateTime)(m_DateOfDeath, value, "DateOfDeath", True)
        End Set
    End Property

    ''' <summary>
    ''' The cause-of-injury type id and category type id below are separate Integer columns and
    ''' contract members. Each is omitted from output when 0 and reads back as 0 when missing.
    ''' </summary>
    <DataField("claimantcauseofinjurytype_id"), DataMember(EmitDefaultValue:=False, Name:="ClaimantCauseOfInjuryTypeId")> _
    Protected m_ClaimantCauseOfInjuryTypeId As Integer
    Public Property ClaimantCauseOfInjuryTypeId() As Integer
        Get
            Return m_ClaimantCauseOfInjuryTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ClaimantCauseOfInjuryTypeId, value, "ClaimantCauseOfInjuryTypeId", True)
        End Set
    End Property

    <DataField("claimantcauseofinjurycategorytype_id"), DataMember(EmitDefaultValue:=False, Name:="ClaimantCauseOfInjuryCategoryTypeId")> _
    Protected m_ClaimantCauseOfInjuryCategoryTypeId As Integer
    Public Property ClaimantCauseOfInjuryCategoryTypeId() As Integer
        Get
            Return m_ClaimantCauseOfInjuryCategoryTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ClaimantCauseOfInjuryCategoryTypeId, value, "ClaimantCauseOfInjuryCategoryTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' The body-part id and body-part category id follow the same two-field layout as the
    ''' cause-of-injury ids. Each is stored and serialized independently.
    ''' </summary>
    <DataField("claimantinjuredbodypart_id"), DataMember(EmitDefaultValue:=False, Name:="ClaimantInjuredBodyPartId")> _
    Protected m_ClaimantInjuredBodyPartId As Integer
    Public Property ClaimantInjuredBodyPartId() As Integer
        Get
            Return m_ClaimantInjuredBodyPartId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ClaimantInjuredBodyPartId, value, "ClaimantInjuredBodyPartId", True)
        End Set
    End Property

    <DataField("claimantinjuredbodypartcategory_id"), DataMember(EmitDefaultValue:=False, Name:="ClaimantInjuredBodyPartCategoryId")> _
    Protected m_ClaimantInjuredBodyPartCategoryId As Integer
    Public Property ClaimantInjuredBodyPartCategoryId() As Integer
        Get
            Return m_ClaimantInjuredBodyPartCategoryId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ClaimantInjuredBodyPartCategoryId, value, "ClaimantInjuredBodyPartCategoryId", True)
        End Set
    End Property

    ''' <summary>
    ''' A False value is not emitted, and a missing member deserializes as False, so a reader cannot
    ''' tell False from absent. This flag is stored in its own field, separate from DateOfDeath.
    ''' </summary>
    <DataField("death_result_of_injury"), DataMember(EmitDefaultValue:=False, Name:="DeathResultOfInjury")> _
    Protected m_DeathResultOfInjury As Boolean
    Public Property DeathResultOfInjury() As Boolean
        Get
            Return m_DeathResultOfInjury
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_DeathResultOfInjury, value, "DeathResultOfInjury", True)
        End Set
    End Property

    ''' <summary>
    ''' The contract member name equals the property name AbulanceServiceUsed, while the column is
    ''' ambulance_service_used. Serialized payloads must use the contract spelling exactly.
    ''' </summary>
    <DataField("ambulance_service_used"), DataMember(EmitDefaultValue:=False, Name:="AbulanceServiceUsed")> _
    Protected m_AbulanceServiceUsed As Boolean
    Public Property AbulanceServiceUsed() As Boolean
        Get
            Return m_AbulanceServiceUsed
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_AbulanceServiceUsed, value, "AbulanceServiceUsed", True)
        End Set
    End Property

    ''' <summary>
    ''' The column here is disabled_result_of_accident and the contract name is
    ''' DisabledAsAResultOfAccident, so a column-level query and a contract-level payload use
    ''' different names for this flag.
    ''' </summary>
    <DataField("disabled_result_of_accident"), DataMember(EmitDefaultValue:=False, Name:="DisabledAsAResultOfAccident")> _
    Protected m_DisabledAsAResultOfAccident As Boolean
    Public Property DisabledAsAResultOfAccident() As Boolean
        Get
            Return m_DisabledAsAResultOfAccident
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_DisabledAsAResultOfAccident, value, "DisabledAsAResultOfAccident", True)
        End Set
    End Property

    ''' <summary>
    ''' The vehicle_damage column is exposed under the contract name VehicleInsuredOccupiedDamaged.
    ''' Like the other Booleans, False is left out of serialized output.
    ''' </summary>
    <DataField("vehicle_damage"), DataMember(EmitDefaultValue:=False, Name:="VehicleInsuredOccupiedDamaged")> _
    Protected m_VehicleInsuredOccupiedDamaged As Boolean
    Public Property VehicleInsuredOccupiedDamaged() As Boolean
        Get
            Return m_VehicleInsuredOccupiedDamaged
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_VehicleInsuredOccupiedDamaged, value, "VehicleInsuredOccupiedDamaged", True)
        End Set
    End Property

    ''' <summary>
    ''' This is an Integer id rather than a Boolean, so the type can hold more than two states. A
    ''' value of 0 is omitted on serialization like the other ids.
    ''' </summary>
    <DataField("preexisitingdisablitycode_yesno_id"), DataMember(EmitDefaultValue:=False, Name:="PreExistingDisablityYesNoId")> _
    Protected m_PreExistingDisablityYesNoId As Integer
    Public Property PreExistingDisablityYesNoId() As Integer
        Get
            Return m_PreExistingDisablityYesNoId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_PreExistingDisablityYesNoId, value, "PreExistingDisablityYesNoId", True)
        End Set
    End Property

    ''' <summary>
    ''' This is the only date the callbacks adjust. OnSerializingMethod calls SetToNothing when
    ''' IsEmpty is true. OnSerializedMethod and OnDeserializedMethod call SetToEmpty when IsNothing
    ''' is true, so a date left in the nothing state by either pass ends in the empty state.
    ''' </summary>
    <DataField("maximum_medical_improvement_date"), DataMember(EmitDefaultValue:=False, Name:="MaximumMedicalImprovementDate")> _
    Protected m_MaximumMedicalImprovementDate As InsDateTime
    Public Property MaximumMedicalImprovementDate() As InsDateTime
        Get
            Return m_MaximumMedicalImprovementDate
        End Get
        Set(ByVal value As InsDateTime)
            Me.SetFieldValue(Of InsDateTime)(m_MaximumMedicalImprovementDate, value, "MaximumMedicalImprovementDate", True)
        End Set
    End Property

    ''' <summary>
    ''' Byte storage limits this field to 0 to 255. A percentage of 12 is stored as 12, while 0 is
    ''' omitted from serialized output, so zero impairment and an unset value look the same to a
    ''' reader.
    ''' </summary>
    <DataField("impairment_percentage"), DataMember(EmitDefaultValue:=False, Name:="ImpairmentPercentage")> _
    Protected m_ImpairmentPercentage As Byte
    Public Property ImpairmentPercentage() As Byte
        Get
            Return m_ImpairmentPercentage
        End Get
        Set(ByVal value As Byte)
            Me.SetFieldValue(Of Byte)(m_ImpairmentPercentage, value, "ImpairmentPercentage", True)
        End Set
    End Property

    ''' <summary>
    ''' This field has the same Byte range and zero-omission behaviour as ImpairmentPercentage, but
    ''' is stored in a separate column and contract member.
    ''' </summary>
    <DataField("pre_existing_disability_percentage"), DataMember(EmitDefaultValue:=False, Name:="PreExistingDisabilityPercentage")> _
    Protected m_PreExistingDisabilityPercentage As Byte
    Public Property PreExistingDisabilityPercentage() As Byte
        Get
            Return m_PreExistingDisabilityPercentage
        End Get
        Set(ByVal value As Byte)
            Me.SetFieldValue(Of Byte)(m_PreExistingDisabilityPercentage, value, "PreExistingDisabilityPercentage", True)
        End Set
    End Property

    ''' <summary>
    ''' The basis code id is an Integer column like the other ids. A value of 0 is dropped from
    ''' serialized output and restored as 0 when read back.
    ''' </summary>
    <DataField("impairmentbasiscode_id"), DataMember(EmitDefaultValue:=False, Name:="ImpairmentBasisCodeId")> _
    Protected m_ImpairmentBasisCodeId As Integer
    Public Property ImpairmentBasisCodeId() As Integer
        Get
            Return m_ImpairmentBasisCodeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_ImpairmentBasisCodeId, value, "ImpairmentBasisCodeId", True)
        End Set
    End Property

    ''' <summary>
    ''' This is the last mapped field in the class. Any new field added after it needs both
    ''' attributes, and a string field also needs lines in the three callbacks below if blank values
    ''' are to be omitted.
    ''' </summary>
    <DataField("workerscompnatureofinjurytype_id"), DataMember(EmitDefaultValue:=False, Name:="WorkersCompNatureOfInjuryTypeId")> _
    Protected m_WorkersCompNatureOfInjuryTypeId As Integer
    Public Property WorkersCompNatureOfInjuryTypeId() As Integer
        Get
            Return m_WorkersCompNatureOfInjuryTypeId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(m_WorkersCompNatureOfInjuryTypeId, value, "WorkersCompNatureOfInjuryTypeId", True)
        End Set
    End Property

#End Region

#Region " Serialization Handlers "

    ''' <summary>
    ''' This runs just before the serializer reads the fields. Every member uses EmitDefaultValue
    ''' False and the String default is Nothing, so an empty string would still be written; setting
    ''' blank values to Nothing makes the serializer leave them out. IsNullOrWhiteSpace treats
    ''' whitespace-only text as blank as well. The assignments write fields directly, so they bypass
    ''' SetFieldValue.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Each line tests and resets one field independently of the others. A new string member
        ' that should be omitted when blank needs a line here and matching lines in both later
        ' callbacks.
        If String.IsNullOrWhiteSpace(m_InjuryDescription) Then m_InjuryDescription = Nothing
        If String.IsNullOrWhiteSpace(m_AllegedCauseOfInjury) Then m_AllegedCauseOfInjury = Nothing
        ' Every slot is checked separately. A record with codes only in ICD-9 slots 1 and 4 sends
        ' just those two ICD-9 members and leaves the other seventeen out.
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode1) Then m_ICD9DiagnosisCode1 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode2) Then m_ICD9DiagnosisCode2 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode3) Then m_ICD9DiagnosisCode3 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode4) Then m_ICD9DiagnosisCode4 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode5) Then m_ICD9DiagnosisCode5 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode6) Then m_ICD9DiagnosisCode6 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode7) Then m_ICD9DiagnosisCode7 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode8) Then m_ICD9DiagnosisCode8 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode9) Then m_ICD9DiagnosisCode9 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode10) Then m_ICD9DiagnosisCode10 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode11) Then m_ICD9DiagnosisCode11 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode12) Then m_ICD9DiagnosisCode12 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode13) Then m_ICD9DiagnosisCode13 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode14) Then m_ICD9DiagnosisCode14 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode15) Then m_ICD9DiagnosisCode15 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode16) Then m_ICD9DiagnosisCode16 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode17) Then m_ICD9DiagnosisCode17 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode18) Then m_ICD9DiagnosisCode18 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode19) Then m_ICD9DiagnosisCode19 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode1) Then m_ICD10DiagnosisCode1 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode2) Then m_ICD10DiagnosisCode2 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode3) Then m_ICD10DiagnosisCode3 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode4) Then m_ICD10DiagnosisCode4 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode5) Then m_ICD10DiagnosisCode5 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode6) Then m_ICD10DiagnosisCode6 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode7) Then m_ICD10DiagnosisCode7 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode8) Then m_ICD10DiagnosisCode8 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode9) Then m_ICD10DiagnosisCode9 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode10) Then m_ICD10DiagnosisCode10 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode11) Then m_ICD10DiagnosisCode11 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode12) Then m_ICD10DiagnosisCode12 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode13) Then m_ICD10DiagnosisCode13 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode14) Then m_ICD10DiagnosisCode14 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode15) Then m_ICD10DiagnosisCode15 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode16) Then m_ICD10DiagnosisCode16 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode17) Then m_ICD10DiagnosisCode17 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode18) Then m_ICD10DiagnosisCode18 = Nothing
        If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode19) Then m_ICD10DiagnosisCode19 = Nothing
        ' The product fields are listed in reverse of their declaration order, which has no effect
        ' because the lines are independent.
        If String.IsNullOrWhiteSpace(m_ProductGenericName) Then m_ProductGenericName = Nothing
        If String.IsNullOrWhiteSpace(m_ProductBrandName) Then m_ProductBrandName = Nothing
        If String.IsNullOrWhiteSpace(m_ProductManufacturer) Then m_ProductManufacturer = Nothing
        If String.IsNullOrWhiteSpace(m_ProductAllegedHarm) Then m_ProductAllegedHarm = Nothing
        ' InsDateTime is switched through its own IsEmpty and SetToNothing calls rather than a
        ' Nothing assignment. The field is never reassigned here; only its state changes.
        If m_MaximumMedicalImprovementDate.IsEmpty Then m_MaximumMedicalImprovementDate.SetToNothing()
    End Sub


    ''' <summary>
    ''' This runs after the serializer has finished writing and undoes OnSerializingMethod for the
    ''' same 44 strings and the date. Without it, the diagnosis, product and alleged-cause getters,
    ''' which have no Nothing check, would return Nothing after any serialization. If writing throws
    ''' before it completes, this callback does not run and the blank fields stay Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Only Nothing is restored, not the original text. A value that was "   " before
        ' serialization is String.Empty from here on.
        If (m_InjuryDescription Is Nothing) Then m_InjuryDescription = String.Empty
        If (m_AllegedCauseOfInjury Is Nothing) Then m_AllegedCauseOfInjury = String.Empty
        If (m_ICD9DiagnosisCode1 Is Nothing) Then m_ICD9DiagnosisCode1 = String.Empty
        If (m_ICD9DiagnosisCode2 Is Nothing) Then m_ICD9DiagnosisCode2 = String.Empty
        If (m_ICD9DiagnosisCode3 Is Nothing) Then m_ICD9DiagnosisCode3 = String.Empty
        If (m_ICD9DiagnosisCode4 Is Nothing) Then m_ICD9DiagnosisCode4 = String.Empty
        If (m_ICD9DiagnosisCode5 Is Nothing) Then m_ICD9DiagnosisCode5 = String.Empty
        If (m_ICD9DiagnosisCode6 Is Nothing) Then m_ICD9DiagnosisCode6 = String.Empty
        If (m_ICD9DiagnosisCode7 Is Nothing) Then m_ICD9DiagnosisCode7 = String.Empty
        If (m_ICD9DiagnosisCode8 Is Nothing) Then m_ICD9DiagnosisCode8 = String.Empty
        If (m_ICD9DiagnosisCode9 Is Nothing) Then m_ICD9DiagnosisCode9 = String.Empty
        If (m_ICD9DiagnosisCode10 Is Nothing) Then m_ICD9DiagnosisCode10 = String.Empty
        If (m_ICD9DiagnosisCode11 Is Nothing) Then m_ICD9DiagnosisCode11 = String.Empty
        If (m_ICD9DiagnosisCode12 Is Nothing) Then m_ICD9DiagnosisCode12 = String.Empty
        If (m_ICD9DiagnosisCode13 Is Nothing) Then m_ICD9DiagnosisCode13 = String.Empty
        If (m_ICD9DiagnosisCode14 Is Nothing) Then m_ICD9DiagnosisCode14 = String.Empty
        If (m_ICD9DiagnosisCode15 Is Nothing) Then m_ICD9DiagnosisCode15 = String.Empty
        If (m_ICD9DiagnosisCode16 Is Nothing) Then m_ICD9DiagnosisCode16 = String.Empty
        If (m_ICD9DiagnosisCode17 Is Nothing) Then m_ICD9DiagnosisCode17 = String.Empty
        If (m_ICD9DiagnosisCode18 Is Nothing) Then m_ICD9DiagnosisCode18 = String.Empty
        If (m_ICD9DiagnosisCode19 Is Nothing) Then m_ICD9DiagnosisCode19 = String.Empty
        If (m_ICD10DiagnosisCode1 Is Nothing) Then m_ICD10DiagnosisCode1 = String.Empty
        If (m_ICD10DiagnosisCode2 Is Nothing) Then m_ICD10DiagnosisCode2 = String.Empty
        If (m_ICD10DiagnosisCode3 Is Nothing) Then m_ICD10DiagnosisCode3 = String.Empty
        If (m_ICD10DiagnosisCode4 Is Nothing) Then m_ICD10DiagnosisCode4 = String.Empty
        If (m_ICD10DiagnosisCode5 Is Nothing) Then m_ICD10DiagnosisCode5 = String.Empty
        If (m_ICD10DiagnosisCode6 Is Nothing) Then m_ICD10DiagnosisCode6 = String.Empty
        If (m_ICD10DiagnosisCode7 Is Nothing) Then m_ICD10DiagnosisCode7 = String.Empty
        If (m_ICD10DiagnosisCode8 Is Nothing) Then m_ICD10DiagnosisCode8 = String.Empty
        If (m_ICD10DiagnosisCode9 Is Nothing) Then m_ICD10DiagnosisCode9 = String.Empty
        If (m_ICD10DiagnosisCode10 Is Nothing) Then m_ICD10DiagnosisCode10 = String.Empty
        If (m_ICD10DiagnosisCode11 Is Nothing) Then m_ICD10DiagnosisCode11 = String.Empty
        If (m_ICD10DiagnosisCode12 Is Nothing) Then m_ICD10DiagnosisCode12 = String.Empty
        If (m_ICD10DiagnosisCode13 Is Nothing) Then m_ICD10DiagnosisCode13 = String.Empty
        If (m_ICD10DiagnosisCode14 Is Nothing) Then m_ICD10DiagnosisCode14 = String.Empty
        If (m_ICD10DiagnosisCode15 Is Nothing) Then m_ICD10DiagnosisCode15 = String.Empty
        If (m_ICD10DiagnosisCode16 Is Nothing) Then m_ICD10DiagnosisCode16 = String.Empty
        If (m_ICD10DiagnosisCode17 Is Nothing) Then m_ICD10DiagnosisCode17 = String.Empty
        If (m_ICD10DiagnosisCode18 Is Nothing) Then m_ICD10DiagnosisCode18 = String.Empty
        If (m_ICD10DiagnosisCode19 Is Nothing) Then m_ICD10DiagnosisCode19 = String.Empty
        If (m_ProductGenericName Is Nothing) Then m_ProductGenericName = String.Empty
        If (m_ProductBrandName Is Nothing) Then m_ProductBrandName = String.Empty
        If (m_ProductManufacturer Is Nothing) Then m_ProductManufacturer = String.Empty
        If (m_ProductAllegedHarm Is Nothing) Then m_ProductAllegedHarm = String.Empty
        ' This reverses the date switch made in OnSerializingMethod, leaving a date that was empty
        ' before the pass in its empty state again.
        If m_MaximumMedicalImprovementDate.IsNothing Then m_MaximumMedicalImprovementDate.SetToEmpty()
    End Sub


    ''' <summary>
    ''' This runs after the serializer has filled the fields from the input. Data-contract
    ''' deserialization runs no constructor or field initializer. Any member absent from the input
    ''' therefore arrives as Nothing, including every blank string that OnSerializingMethod left out
    ''' on the writing side. Permanency, InjurySummary and IMEResults are not in this list and stay
    ''' Nothing until their getters are read.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' This uses the same fields and order as OnSerializedMethod. Keep the three callback lists
        ' in step whenever a string field is added, removed or renamed.
        If (m_InjuryDescription Is Nothing) Then m_InjuryDescription = String.Empty
        If (m_AllegedCauseOfInjury Is Nothing) Then m_AllegedCauseOfInjury = String.Empty
        If (m_ICD9DiagnosisCode1 Is Nothing) Then m_ICD9DiagnosisCode1 = String.Empty
        If (m_ICD9DiagnosisCode2 Is Nothing) Then m_ICD9DiagnosisCode2 = String.Empty
        If (m_ICD9DiagnosisCode3 Is Nothing) Then m_ICD9DiagnosisCode3 = String.Empty
        If (m_ICD9DiagnosisCode4 Is Nothing) Then m_ICD9DiagnosisCode4 = String.Empty
        If (m_ICD9DiagnosisCode5 Is Nothing) Then m_ICD9DiagnosisCode5 = String.Empty
        If (m_ICD9DiagnosisCode6 Is Nothing) Then m_ICD9DiagnosisCode6 = String.Empty
        If (m_ICD9DiagnosisCode7 Is Nothing) Then m_ICD9DiagnosisCode7 = String.Empty
        If (m_ICD9DiagnosisCode8 Is Nothing) Then m_ICD9DiagnosisCode8 = String.Empty
        If (m_ICD9DiagnosisCode9 Is Nothing) Then m_ICD9DiagnosisCode9 = String.Empty
        If (m_ICD9DiagnosisCode10 Is Nothing) Then m_ICD9DiagnosisCode10 = String.Empty
        If (m_ICD9DiagnosisCode11 Is Nothing) Then m_ICD9DiagnosisCode11 = String.Empty
        If (m_ICD9DiagnosisCode12 Is Nothing) Then m_ICD9DiagnosisCode12 = String.Empty
        If (m_ICD9DiagnosisCode13 Is Nothing) Then m_ICD9DiagnosisCode13 = String.Empty
        If (m_ICD9DiagnosisCode14 Is Nothing) Then m_ICD9DiagnosisCode14 = String.Empty
        If (m_ICD9DiagnosisCode15 Is Nothing) Then m_ICD9DiagnosisCode15 = String.Empty
        If (m_ICD9DiagnosisCode16 Is Nothing) Then m_ICD9DiagnosisCode16 = String.Empty
        If (m_ICD9DiagnosisCode17 Is Nothing) Then m_ICD9DiagnosisCode17 = String.Empty
        If (m_ICD9DiagnosisCode18 Is Nothing) Then m_ICD9DiagnosisCode18 = String.Empty
        If (m_ICD9DiagnosisCode19 Is Nothing) Then m_ICD9DiagnosisCode19 = String.Empty
        If (m_ICD10DiagnosisCode1 Is Nothing) Then m_ICD10DiagnosisCode1 = String.Empty
        If (m_ICD10DiagnosisCode2 Is Nothing) Then m_ICD10DiagnosisCode2 = String.Empty
        If (m_ICD10DiagnosisCode3 Is Nothing) Then m_ICD10DiagnosisCode3 = String.Empty
        If (m_ICD10DiagnosisCode4 Is Nothing) Then m_ICD10DiagnosisCode4 = String.Empty
        If (m_ICD10DiagnosisCode5 Is Nothing) Then m_ICD10DiagnosisCode5 = String.Empty
        If (m_ICD10DiagnosisCode6 Is Nothing) Then m_ICD10DiagnosisCode6 = String.Empty
        If (m_ICD10DiagnosisCode7 Is Nothing) Then m_ICD10DiagnosisCode7 = String.Empty
        If (m_ICD10DiagnosisCode8 Is Nothing) Then m_ICD10DiagnosisCode8 = String.Empty
        If (m_ICD10DiagnosisCode9 Is Nothing) Then m_ICD10DiagnosisCode9 = String.Empty
        If (m_ICD10DiagnosisCode10 Is Nothing) Then m_ICD10DiagnosisCode10 = String.Empty
        If (m_ICD10DiagnosisCode11 Is Nothing) Then m_ICD10DiagnosisCode11 = String.Empty
        If (m_ICD10DiagnosisCode12 Is Nothing) Then m_ICD10DiagnosisCode12 = String.Empty
        If (m_ICD10DiagnosisCode13 Is Nothing) Then m_ICD10DiagnosisCode13 = String.Empty
        If (m_ICD10DiagnosisCode14 Is Nothing) Then m_ICD10DiagnosisCode14 = String.Empty
        If (m_ICD10DiagnosisCode15 Is Nothing) Then m_ICD10DiagnosisCode15 = String.Empty
        If (m_ICD10DiagnosisCode16 Is Nothing) Then m_ICD10DiagnosisCode16 = String.Empty
        If (m_ICD10DiagnosisCode17 Is Nothing) Then m_ICD10DiagnosisCode17 = String.Empty
        If (m_ICD10DiagnosisCode18 Is Nothing) Then m_ICD10DiagnosisCode18 = String.Empty
        If (m_ICD10DiagnosisCode19 Is Nothing) Then m_ICD10DiagnosisCode19 = String.Empty
        If (m_ProductGenericName Is Nothing) Then m_ProductGenericName = String.Empty
        If (m_ProductBrandName Is Nothing) Then m_ProductBrandName = String.Empty
        If (m_ProductManufacturer Is Nothing) Then m_ProductManufacturer = String.Empty
        If (m_ProductAllegedHarm Is Nothing) Then m_ProductAllegedHarm = String.Empty
        ' A deserialized date in the nothing state is moved to the empty state, matching what
        ' OnSerializedMethod does on the writing side.
        If m_MaximumMedicalImprovementDate.IsNothing Then m_MaximumMedicalImprovementDate.SetToEmpty()
    End Sub

#End Region

End Class
End Namespace
