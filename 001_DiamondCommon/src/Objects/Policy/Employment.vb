Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

''' <summary>
''' Row in Employment keyed by policy_id, policyimage_num and employment_num. EmploymentNum supplies
''' the last column.
''' </summary>
<Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
 DataTable("Connection_Company", "Employment", "", New String() {"policy_id", "policyimage_num", "employment_num"}),
 Entity("EmploymentNameLink", "EmploymentAddressLink", "EmploymentPhoneLink", Nothing, False, True, True, True, False)>
Public Class Employment
    Inherits InsPolicyEntity

    ''' <summary>
    ''' The text fields start as String.Empty, so they are never Nothing before serialization. The
    ''' integer fields start at 0.
    ''' </summary>
    Sub New()
        ' The base constructor runs first, then the two text fields are set, so a new object holds
        ' String.Empty, which the serialization hooks below turn into Nothing for the write and
        ' back again.
        MyBase.New()
        Me.m_Occupation = String.Empty
        Me.m_Remarks = String.Empty
    End Sub

    ''' <summary>
    ''' Every Integer member here uses EmitDefaultValue:=False, so a 0 is left out of the payload
    ''' and reads back as 0.
    ''' </summary>
    <DataField("occupationtype_id")>
    <DataMember(Name:="OccupationTypeId", EmitDefaultValue:=False)>
    Protected m_OccupationTypeId As Integer
    ''' <summary>
    ''' Like every setter in this class, this one hands the field, the new value and the property
    ''' name to the inherited SetFieldValue instead of assigning directly, so a change to one setter
    ''' should follow the same path as the others.
    ''' </summary>
    Public Property OccupationTypeId As Integer
        Get
            Return Me.m_OccupationTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_OccupationTypeId, Value, "OccupationTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Only the text fields get constructor defaults; this IdValue field is filled lazily by its
    ''' getter instead.
    ''' </summary>
    <DataField("employment_num")> _
    <DataMember(Name:="EmploymentNum", EmitDefaultValue:=False)> _
    Protected m_EmploymentNum As IdValue
    Public Property EmploymentNum() As IdValue
        Get
            ' Created on first read, so the getter never returns Nothing.
            If (Object.ReferenceEquals(Me.m_EmploymentNum, Nothing)) Then
                ' Reading EmploymentNum before a write stores this new IdValue, so the field is
                ' emitted even though it was never set, while an unread and unset field is
                ' omitted.
                Me.m_EmploymentNum = New IdValue
            End If
            Return Me.m_EmploymentNum
        End Get
        Set(ByVal Value As IdValue)
            Me.SetFieldValue(Of IdValue)(Me.m_EmploymentNum, Value, "EmploymentNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Duration and YearsEmployed are separate columns, and nothing in this class keeps them
    ''' consistent with each other or with EmploymentDurationTypeId.
    ''' </summary>
    <DataField("duration")>
    <DataMember(Name:="Duration", EmitDefaultValue:=False)>
    Protected m_Duration As Integer
    Public Property Duration As Integer
        Get
            Return Me.m_Duration
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_Duration, Value, "Duration", True)
        End Set
    End Property

    <DataField("years_employed")>
    <DataMember(Name:="YearsEmployed", EmitDefaultValue:=False)>
    Protected m_YearsEmployed As Integer
    Public Property YearsEmployed As Integer
        Get
            Return Me.m_YearsEmployed
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_YearsEmployed, Value, "YearsEmployed", True)
        End Set
    End Property

    <DataField("employmentdurationtype_id")>
    <DataMember(Name:="EmploymentDurationTypeId", EmitDefaultValue:=False)>
    Protected m_EmploymentDurationTypeId As Integer
    Public Property EmploymentDurationTypeId As Integer
        Get
            Return Me.m_EmploymentDurationTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_EmploymentDurationTypeId, Value, "EmploymentDurationTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Occupation and Remarks are the only fields handled by the serialization hooks, so a new
    ''' String field needs matching lines in all three hooks to get the same blank handling.
    ''' </summary>
    <DataField("occupation")>
    <DataMember(Name:="Occupation", EmitDefaultValue:=False)>
    Protected m_Occupation As String
    Public Property Occupation As String
        Get
            Return Me.m_Occupation
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(Of String)(Me.m_Occupation, Value, "Occupation", True)
        End Set
    End Property

    <DataField("previousduration")>
    <DataMember(Name:="PreviousDuration", EmitDefaultValue:=False)>
    Protected m_PreviousDuration As Integer
    Public Property PreviousDuration As Integer
        Get
            Return Me.m_PreviousDuration
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_PreviousDuration, Value, "PreviousDuration", True)
        End Set
    End Property

    <DataField("previousemploymentdurationtype_id")>
    <DataMember(Name:="PreviousEmploymentDurationTypeId", EmitDefaultValue:=False)>
    Protected m_PreviousEmploymentDurationTypeId As Integer
    Public Property PreviousEmploymentDurationTypeId As Integer
        Get
            Return Me.m_PreviousEmploymentDurationTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_PreviousEmploymentDurationTypeId, Value, "PreviousEmploymentDurationTypeId", True)
        End Set
    End Property

    <DataField("remarks")>
    <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
    Protected m_Remarks As String
    Public Property Remarks As String
        Get
            Return Me.m_Remarks
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(Of String)(Me.m_Remarks, Value, "Remarks", True)
        End Set
    End Property

    <DataField("annualincometype_id")>
    <DataMember(Name:="AnnualIncomeTypeId", EmitDefaultValue:=False)>
    Protected m_AnnualIncomeTypeId As Integer
    ''' <summary>
    ''' Like the other type ids here, this is a plain Integer with no range check in this class, so
    ''' any value, negatives included, is passed on to SetFieldValue.
    ''' </summary>
    Public Property AnnualIncomeTypeId As Integer
        Get
            Return Me.m_AnnualIncomeTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_AnnualIncomeTypeId, Value, "AnnualIncomeTypeId", True)
        End Set
    End Property

#Region " Serialization "

    ''' <summary>
    ''' Runs just before the serializer reads the fields. Whitespace counts as blank, so both "  "
    ''' and "" are cleared, while " Clerk " keeps its spaces because nothing is trimmed.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Each text field is tidied on its own. Blank values become Nothing so they are left out
        ' of the payload.
        If String.IsNullOrWhiteSpace(Me.m_Occupation) Then
            Me.m_Occupation = Nothing
        End If
        If String.IsNullOrWhiteSpace(Me.m_Remarks) Then
            Me.m_Remarks = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Restores String.Empty after the write. A Remarks of "   " ends up as "" on the live
        ' object.
        If (Me.m_Occupation Is Nothing) Then
            ' Only Nothing is replaced, so a non-blank value that the earlier hook left alone is
            ' not changed here either.
            Me.m_Occupation = String.Empty
        End If
        If (Me.m_Remarks Is Nothing) Then
            Me.m_Remarks = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' The data contract serializer skips the constructor, so an omitted Occupation or Remarks
        ' arrives as Nothing and is reset here.
        If (Me.m_Occupation Is Nothing) Then
            ' An incoming payload that carries whitespace, such as "  ", keeps it, because only a
            ' missing value is reset here; blank clearing happens only when this object is
            ' written.
            Me.m_Occupation = String.Empty
        End If
        If (Me.m_Remarks Is Nothing) Then
            Me.m_Remarks = String.Empty
        End If
    End Sub

#End Region

End Class

End Namespace
