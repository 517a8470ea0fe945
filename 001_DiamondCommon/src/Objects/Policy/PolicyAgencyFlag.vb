' Holds one agency-flag row of a policy image: a numbered flag with an integer answer, an optional
' extra text answer, a name, a date, a code id, a package part number and a retrigger switch. It
' maps to table columns through DataField and to a data contract through DataMember. Each property
' setter passes its change to SetFieldValue along with the property's name. The row's own number
' also serves as its unit number for the two implemented interfaces. Three serialization hooks,
' which run in order, swap blank strings and an empty date to their "nothing" form before writing,
' then put them back afterwards and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' The three key columns end with policyagencyflags_num, which is the same column that
    ''' m_PolicyAgencyFlagsNum maps to and that ParentUnitNumFieldName reports.
    ''' </summary>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PolicyAgencyFlags", "", New String() {"policy_id", "policyimage_num", "policyagencyflags_num"})>
    Public Class PolicyAgencyFlag
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum
        Implements Interfaces.IPDetObjWithUnitNum

#Region "Private Member Declarations"

        ''' <summary>
        ''' This is the row's own number and the only store behind UnitNum, since no separate
        ''' PolicyAgencyFlagsNum property exists. It is Private rather than Protected like the other
        ''' fields, so subclasses reach it only through UnitNum.
        ''' </summary>
        <DataField("policyagencyflags_num")>
        <DataMember(Name:="PolicyAgencyFlagsNum", EmitDefaultValue:=False)>
        Private m_PolicyAgencyFlagsNum As IdValue

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("policyagencyflags_answer")>
        <DataMember(Name:="PolicyAgencyFlagsAnswer", EmitDefaultValue:=False)>
        Protected m_PolicyAgencyFlagsAnswer As Integer

        <DataField("agencyflags_date")>
        <DataMember(Name:="AgencyFlagsDate", EmitDefaultValue:=False)>
        Protected m_AgencyFlagsDate As InsDateTime

        ''' <summary>
        ''' Starts as String.Empty, and the serialization hooks keep it non-null except while an
        ''' object is being written.
        ''' </summary>
        <DataField("agencyflags_name")>
        <DataMember(Name:="AgencyFlagsName", EmitDefaultValue:=False)>
        Protected m_AgencyFlagsName As String = String.Empty

        <DataField("policyagencyflagscode_id")>
        <DataMember(Name:="PolicyAgencyFlagsCodeId", EmitDefaultValue:=False)>
        Protected m_PolicyAgencyFlagsCodeId As Integer

        <DataField("retrigger")>
        <DataMember(Name:="Retrigger", EmitDefaultValue:=False)>
        Protected m_Retrigger As Boolean

        ''' <summary>
        ''' Has the same non-null rule as m_AgencyFlagsName. Between OnSerializing and OnSerialized
        ''' it may briefly be Nothing.
        ''' </summary>
        <DataField("policyagencyflags_extraanswer")>
        <DataMember(Name:="PolicyAgencyFlagsExtraAnswer", EmitDefaultValue:=False)>
        Private m_PolicyAgencyFlagsExtraAnswer As String = String.Empty

#End Region

#Region "IPDetObjWithUnitNum"

        ''' <summary>
        ''' Returns the member name that UnitNum's setter passes to SetFieldValue rather than
        ''' "UnitNum", so the unit number is reported under this row's own key member.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "PolicyAgencyFlagsNum"
        End Function

        ''' <summary>
        ''' This is the column-side counterpart of ParentUnitNumPropertyName and matches the
        ''' DataField name on m_PolicyAgencyFlagsNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "policyagencyflags_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException()
        End Sub

        ''' <summary>
        ''' The getter creates an empty IdValue the first time it is read, so callers never get
        ''' Nothing. The setter stores into the same key field under the name
        ''' "PolicyAgencyFlagsNum".
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_PolicyAgencyFlagsNum Is Nothing Then
                    m_PolicyAgencyFlagsNum = New IdValue()
                End If
                Return m_PolicyAgencyFlagsNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PolicyAgencyFlagsNum, value, "PolicyAgencyFlagsNum", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Satisfies IPDetObjWithPackagePartNum with a plain stored integer, which defaults to 0
        ''' when never set or left out of the serialized data.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PolicyAgencyFlagsAnswer As Integer
            Get
                Return m_PolicyAgencyFlagsAnswer
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyAgencyFlagsAnswer, value, "PolicyAgencyFlagsAnswer", True)
            End Set
        End Property

        Public Property AgencyFlagsDate As InsDateTime
            Get
                Return Me.m_AgencyFlagsDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_AgencyFlagsDate, value, "AgencyFlagsDate", True)
            End Set
        End Property

        Public Property AgencyFlagsName As String
            Get
                Return m_AgencyFlagsName
            End Get
            Set(value As String)
                SetFieldValue(m_AgencyFlagsName, value, "AgencyFlagsName", True)
            End Set
        End Property

        Public Property PolicyAgencyFlagsCodeId As Integer
            Get
                Return m_PolicyAgencyFlagsCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyAgencyFlagsCodeId, value, "PolicyAgencyFlagsCodeId", True)
            End Set
        End Property

        Public Property Retrigger As Boolean
            Get
                Return m_Retrigger
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Retrigger, value, "Retrigger", True)
            End Set
        End Property

        Public Property PolicyAgencyFlagsExtraAnswer As String
            Get
                Return Me.m_PolicyAgencyFlagsExtraAnswer
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyAgencyFlagsExtraAnswer, value, "PolicyAgencyFlagsExtraAnswer", True)
            End Set
        End Property

        ''' <summary>
        ''' Blank or whitespace-only text is set to Nothing, so EmitDefaultValue:=False leaves those
        ''' members out of the output. For example, an AgencyFlagsName of "  " becomes Nothing here,
        ''' and OnSerialized then makes it String.Empty. The original spaces are not restored.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AgencyFlagsName) Then
                m_AgencyFlagsName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyAgencyFlagsExtraAnswer) Then
                m_PolicyAgencyFlagsExtraAnswer = Nothing
            End If
            ' An empty date is moved to its "nothing" state for writing in the same way as the
            ' strings. OnSerialized reverses this.
            If Me.m_AgencyFlagsDate.IsEmpty() Then
                Me.m_AgencyFlagsDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes OnSerializing. This keeps the in-memory object holding
        ''' empty strings and an empty date instead of Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_AgencyFlagsName Is Nothing Then
                m_AgencyFlagsName = String.Empty
            End If
            If Me.m_PolicyAgencyFlagsExtraAnswer Is Nothing Then
                m_PolicyAgencyFlagsExtraAnswer = String.Empty
            End If
            If Me.m_AgencyFlagsDate.IsNothing() Then
                Me.m_AgencyFlagsDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Members left out of the input arrive as Nothing because the field initializers are not
        ''' run on this path. This hook replaces them with String.Empty and an empty date, the same
        ''' values OnSerialized leaves behind.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_AgencyFlagsName Is Nothing Then
                m_AgencyFlagsName = String.Empty
            End If
            If Me.m_PolicyAgencyFlagsExtraAnswer Is Nothing Then
                m_PolicyAgencyFlagsExtraAnswer = String.Empty
            End If
            If Me.m_AgencyFlagsDate.IsNothing() Then
                Me.m_AgencyFlagsDate.SetToEmpty()
            End If
        End Sub
    End Class
End Namespace
