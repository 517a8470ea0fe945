' Holds one row of scheduled text for a policy detail, mapped to the ScheduledText table with key
' policy_id, policyimage_num and scheduledtext_num, and also published as a data contract. Every
' setter hands its new value and property name to the inherited SetFieldValue rather than
' assigning the field directly. The three description strings are kept non-null in memory. While
' serializing, they are nulled when blank so that EmitDefaultValue:=False leaves them out of the
' output. The serialization callbacks then put empty strings back, both after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.Policy

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "ScheduledText", "", New String() {"policy_id", "policyimage_num", "scheduledtext_num"}), _
    DataFieldMissing("added_date")>
    Public Class ScheduledText
        Inherits InsPolicyDetailTableObject

        ''' <summary>
        ''' Starting the descriptions as empty strings means a new object's description getters
        ''' never return Nothing. The deserialization callback below restores the same state,
        ''' because data-contract deserialization does not run this constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_Description = String.Empty
            m_Description2 = String.Empty
            m_Description3 = String.Empty
        End Sub

#Region " Data Properties "

        <DataField("coveragecode_id"), _
        DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeId As Integer

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        <DataField("coverage_num"), _
        DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> _
        Protected m_CoverageNum As IdValue

        Public Property CoverageNum() As IdValue
            Get
                ' Created on first read so callers can use the returned IdValue without a null
                ' check; the new instance is stored straight into the field rather than passed
                ' through SetFieldValue.
                If m_CoverageNum Is Nothing Then m_CoverageNum = New IdValue
                Return m_CoverageNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property

        <DataField("scheduledtext_num"), _
        DataMember(Name:="ScheduledTextNum", EmitDefaultValue:=False)> _
        Protected m_ScheduledTextNum As IdValue

        Public Property ScheduledTextNum() As IdValue
            Get
                ' Same lazy creation as CoverageNum; ScheduledTextNum is the last key column in
                ' the DataTable attribute, and the getter returns an IdValue even before one has
                ' been assigned.
                If m_ScheduledTextNum Is Nothing Then m_ScheduledTextNum = New IdValue
                Return m_ScheduledTextNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ScheduledTextNum, value, "ScheduledTextNum", True)
            End Set
        End Property

        <DataField("uicoveragescheduledcoverageparenttype_id"), _
        DataMember(Name:="UICoverageScheduledCoverageParentTypeId", EmitDefaultValue:=False)> _
        Protected m_UICoverageScheduledCoverageParentTypeId As Integer

        Public Property UICoverageScheduledCoverageParentTypeId() As Integer
            Get
                Return m_UICoverageScheduledCoverageParentTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UICoverageScheduledCoverageParentTypeId, value, "UICoverageScheduledCoverageParentTypeId", True)
            End Set
        End Property

        <DataField("dscr"), _
        DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' The wire names Dscr2 and Dscr3 differ from the property names; changing them would stop
        ''' already serialized data from mapping back to these fields.
        ''' </summary>
        <DataField("dscr2"), _
        DataMember(Name:="Dscr2", EmitDefaultValue:=False)> _
        Protected m_Description2 As String

        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description2, value, "Description2", True)
            End Set
        End Property

        <DataField("dscr3"), _
        DataMember(Name:="Dscr3", EmitDefaultValue:=False)> _
        Protected m_Description3 As String

        Public Property Description3() As String
            Get
                Return m_Description3
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description3, value, "Description3", True)
            End Set
        End Property

        <DataField("ordinarypayrolltype_id"), _
        DataMember(Name:="OrdinaryPayrollTypeId", EmitDefaultValue:=False)> _
        Protected m_OrdinaryPayrollTypeId As Integer

        Public Property OrdinaryPayrollTypeId() As Integer
            Get
                Return m_OrdinaryPayrollTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OrdinaryPayrollTypeId, value, "OrdinaryPayrollTypeId", True)
            End Set
        End Property

        <DataField("territoryexposure_id"), _
        DataMember(Name:="TerritoryExposureId", EmitDefaultValue:=False)> _
        Protected m_TerritoryExposureId As Integer

        Public Property TerritoryExposureId() As Integer
            Get
                Return m_TerritoryExposureId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TerritoryExposureId, value, "TerritoryExposureId", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Whitespace-only text is nulled as well as empty text. For example, "  " becomes Nothing
        ''' here and then String.Empty in OnSerializedMethod, so serializing the object also clears
        ''' such text in memory.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Description2) Then m_Description2 = Nothing
            If String.IsNullOrWhiteSpace(m_Description3) Then m_Description3 = Nothing

        End Sub

        ''' <summary>
        ''' Runs after the output has been written and undoes the nulling above, so the object keeps
        ''' its non-null descriptions after being serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
            If m_Description3 Is Nothing Then m_Description3 = String.Empty

        End Sub

        ''' <summary>
        ''' A description absent from the input stays Nothing after deserialization; replacing it
        ''' with String.Empty gives the same state the constructor sets up.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
            If m_Description3 Is Nothing Then m_Description3 = String.Empty

        End Sub

        ''' <summary>
        ''' The Type slot shows OrdinaryPayrollTypeId. ScheduledTextNum is read through its
        ''' property, so an unassigned number is created by the getter rather than printed as blank.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("ScheduledTextNum({0}), Type({1}), Description({2}), Desc2({3}), Desc3({4}), UICoverageScheduledCoverageParentTypeId({5}))", ScheduledTextNum, OrdinaryPayrollTypeId, Description, Description2, Description3, UICoverageScheduledCoverageParentTypeId)
        End Function

    End Class

End Namespace
