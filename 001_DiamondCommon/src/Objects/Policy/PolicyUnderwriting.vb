' Holds one underwriting question-and-answer row of a policy image as a serializable object. Each
' field carries both a database column name (DataField) and a data contract member name
' (DataMember). Every property setter goes through SetFieldValue with a literal member name, while
' getters read the backing fields directly; the unit-number getter creates an IdValue on first
' read. The three serialization callbacks work as a pair around writing and once after reading:
' blank strings become Nothing before writing so EmitDefaultValue:=False drops them, and they are
' put back to String.Empty afterwards and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    ''' <summary>
    ''' The trailing DataTable arguments name policy_id, policyimage_num and policyunderwriting_num;
    ''' the last matches the DataField on m_PolicyUnderwritingNum, which this class exposes as
    ''' UnitNum.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "PolicyUnderwriting"), DataTable( _
        "Connection_Company", _
        "PolicyUnderwriting", _
        "", _
        "policy_id", "policyimage_num", "policyunderwriting_num")> _
    Public Class PolicyUnderwriting
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum
        Implements IPDetObjWithUnitNum

        ''' <summary>
        ''' The two strings start as String.Empty rather than Nothing, the same state the
        ''' serialization callbacks restore. The serializer does not run this constructor when it
        ''' rebuilds an object, which is why OnDeserializedMethod repeats the defaulting.
        ''' </summary>
        Public Sub New()
            m_PolicyUnderwritingExtraAnswer = String.Empty
            m_UnderwriterName = String.Empty
        End Sub

        ''' <summary>
        ''' Backs UnitNum; the name PolicyUnderwritingNum, not UnitNum, is the one used in the
        ''' DataMember, in the setter literal and in ParentUnitNumPropertyName.
        ''' </summary>
        <DataField("policyunderwriting_num"), DataMember(Name:="PolicyUnderwritingNum", EmitDefaultValue:=False)> _
        Private m_PolicyUnderwritingNum As IdValue
        ''' <summary>
        ''' Protected, unlike the private fields around it, so derived classes can reach it
        ''' directly; it is exposed through PackagePartNum for IPDetObjWithPackagePartNum.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer
        <DataField("policyunderwritinglevel_id"), DataMember(Name:="PolicyUnderwritingLevelId", EmitDefaultValue:=False)> _
        Private m_PolicyUnderwritingLevelId As Integer
        <DataField("policyunderwritingcode_id"), DataMember(Name:="PolicyUnderwritingCodeId", EmitDefaultValue:=False)> _
        Private m_PolicyUnderwritingCodeId As Integer
        <DataField("policyunderwritingtab_id"), DataMember(Name:="PolicyUnderwritingTabId", EmitDefaultValue:=False)> _
        Private m_PolicyUnderwritingTabId As Integer
        ''' <summary>
        ''' With EmitDefaultValue:=False an answer of 0 is left out of the serialized output and
        ''' reads back as 0; the extra answer below is free text with its own type id field.
        ''' </summary>
        <DataField("policyunderwriting_answer"), DataMember(Name:="PolicyUnderwritingAnswer", EmitDefaultValue:=False)> _
        Private m_PolicyUnderwritingAnswer As Integer
        <DataField("policyunderwriting_extraanswer"), DataMember(Name:="PolicyUnderwritingExtraAnswer", EmitDefaultValue:=False)> _
        Private m_PolicyUnderwritingExtraAnswer As String
        <DataField("underwriter_name"), DataMember(Name:="UnderwriterName", EmitDefaultValue:=False)> _
        Private m_UnderwriterName As String
        ''' <summary>
        ''' Unlike the strings, this date is cleared and restored through its own
        ''' IsEmpty/SetToNothing and IsNothing/SetToEmpty methods rather than compared with Nothing.
        ''' </summary>
        <DataField("underwriter_date"), DataMember(Name:="UnderwriterDate", EmitDefaultValue:=False)> _
        Private m_UnderwriterDate As InsDateTime
        <DataField("policyunderwritinganswertype_id"), DataMember(Name:="PolicyUnderwritingAnswerTypeId", EmitDefaultValue:=False)> _
        Private m_PolicyUnderwritingAnswerTypeId As Integer
        <DataField("policyunderwritingextraanswertype_id"), DataMember(Name:="PolicyUnderwritingExtraAnswerTypeId", EmitDefaultValue:=False)> _
        Protected m_PolicyUnderwritingExtraAnswerTypeId As Integer

        ''' <summary>
        ''' Together with ParentUnitNumFieldName, gives the property and column names of this row's
        ''' own unit number: PolicyUnderwritingNum and policyunderwriting_num, the same pair used on
        ''' m_PolicyUnderwritingNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "PolicyUnderwritingNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "policyunderwriting_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub

        ''' <summary>
        ''' The getter writes a new IdValue straight into the field, bypassing SetFieldValue. A
        ''' first read yields a fresh IdValue, and later reads return that same instance. Whenever
        ''' the field is Nothing at read time, a new one is created again.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_PolicyUnderwritingNum Is Nothing Then m_PolicyUnderwritingNum = New IdValue
                Return m_PolicyUnderwritingNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PolicyUnderwritingNum, value, "PolicyUnderwritingNum", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                ' Each setter in this class hands SetFieldValue the field, the new value, the
                ' member's name as a plain string literal and True; renaming a property does not
                ' update that literal.
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PolicyUnderwritingLevelId() As Integer
            Get
                Return m_PolicyUnderwritingLevelId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyUnderwritingLevelId, value, "PolicyUnderwritingLevelId", True)
            End Set
        End Property

        Public Property PolicyUnderwritingCodeId() As Integer
            Get
                Return m_PolicyUnderwritingCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyUnderwritingCodeId, value, "PolicyUnderwritingCodeId", True)
            End Set
        End Property

        Public Property PolicyUnderwritingTabId() As Integer
            Get
                Return m_PolicyUnderwritingTabId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyUnderwritingTabId, value, "PolicyUnderwritingTabId", True)
            End Set
        End Property

        Public Property PolicyUnderwritingAnswer() As Integer
            Get
                Return m_PolicyUnderwritingAnswer
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyUnderwritingAnswer, value, "PolicyUnderwritingAnswer", True)
            End Set
        End Property

        Public Property PolicyUnderwritingExtraAnswer() As String
            Get
                Return m_PolicyUnderwritingExtraAnswer
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyUnderwritingExtraAnswer, value, "PolicyUnderwritingExtraAnswer", True)
            End Set
        End Property

        Public Property UnderwriterName() As String
            Get
                Return m_UnderwriterName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UnderwriterName, value, "UnderwriterName", True)
            End Set
        End Property

        Public Property UnderwriterDate() As InsDateTime
            Get
                Return m_UnderwriterDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_UnderwriterDate, value, "UnderwriterDate", True)
            End Set
        End Property

        Public Property PolicyUnderwritingAnswerTypeId() As Integer
            Get
                Return m_PolicyUnderwritingAnswerTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyUnderwritingAnswerTypeId, value, "PolicyUnderwritingAnswerTypeId", True)
            End Set
        End Property

        Public Property PolicyUnderwritingExtraAnswerTypeId() As Integer
            Get
                Return m_PolicyUnderwritingExtraAnswerTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyUnderwritingExtraAnswerTypeId, value, "PolicyUnderwritingExtraAnswerTypeId", True)
            End Set
        End Property

#Region " Overrides "
        ''' <summary>
        ''' Reads through the properties, not the fields, and leaves out the type ids and
        ''' underwriter details. Example: code 5, level 2, tab 3, answer 1 and an empty extra answer
        ''' give "PolicyUnderwritingCodeId(5), PolicyUnderwritingLevelId(2),
        ''' PolicyUnderwritingTabid(3), PolicyUnderwritingAnswer(1),
        ''' PolicyUnderwritingExtraAnswer()".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("PolicyUnderwritingCodeId({0}), PolicyUnderwritingLevelId({1}), PolicyUnderwritingTabid({2}), PolicyUnderwritingAnswer({3}), PolicyUnderwritingExtraAnswer({4})", _
                                 PolicyUnderwritingCodeId, PolicyUnderwritingLevelId, PolicyUnderwritingTabId, PolicyUnderwritingAnswer, PolicyUnderwritingExtraAnswer)
        End Function
#End Region ' Overrides

#Region "Serialization Event Handlers"

        ''' <summary>
        ''' Runs just before the object is written. Empty or whitespace-only strings become Nothing,
        ''' so EmitDefaultValue:=False omits them; for example, an UnderwriterName of "  " is not
        ''' written at all. An empty date is switched to its nothing state.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyUnderwritingExtraAnswer) Then m_PolicyUnderwritingExtraAnswer = Nothing
            If String.IsNullOrWhiteSpace(m_UnderwriterName) Then m_UnderwriterName = Nothing
            If m_UnderwriterDate.IsEmpty() Then m_UnderwriterDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs right after writing and undoes the pre-write step, so the live object again holds
        ''' String.Empty. A name that was "  " before serializing is String.Empty afterwards, not
        ''' its former spaces.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyUnderwritingExtraAnswer Is Nothing Then m_PolicyUnderwritingExtraAnswer = String.Empty
            If m_UnderwriterName Is Nothing Then m_UnderwriterName = String.Empty
            If m_UnderwriterDate.IsNothing Then m_UnderwriterDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after reading. Strings missing from the input arrive as Nothing because the
        ''' constructor did not run, and are set to String.Empty; a date in its nothing state is set
        ''' to empty. Readers therefore see the same defaults as on a new object.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyUnderwritingExtraAnswer Is Nothing Then m_PolicyUnderwritingExtraAnswer = String.Empty
            If m_UnderwriterName Is Nothing Then m_UnderwriterName = String.Empty
            If m_UnderwriterDate.IsNothing Then m_UnderwriterDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
