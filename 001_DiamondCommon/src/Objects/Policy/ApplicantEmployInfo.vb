' Holds one applicant's employment details (employer, occupation, years employed, display name and
' display address) as a policy object that can be written and read through data-contract
' serialization. Each setter hands its backing field to the inherited SetFieldValue along with the
' property's name and True. Three serialization hooks work together around each write. Blank
' strings become Nothing just before writing, so EmitDefaultValue:=False leaves them out of the
' output. Afterwards they are set back to String.Empty, and the same fallback runs after reading,
' so a string member that was left out does not surface as Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ApplicantEmployInfo
        Inherits InsPolicyObject

#Region "Fields"
        ''' <summary>
        ''' Has no initializer, so it is Nothing until the ApplicantNum getter runs. The
        ''' serialization hooks below never touch it, so a read-in object without this member also
        ''' holds Nothing here until first access.
        ''' </summary>
        <DataField("applicant_num"), DataMember(Name:="ApplicantNum", EmitDefaultValue:=False)> _
        Protected m_ApplicantNum As IdValue

        <DataField("lob_id"), DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
        Protected m_LOBId As Integer

        <DataField("employer"), DataMember(Name:="Employer", EmitDefaultValue:=False)> _
        Protected m_Employer As String = String.Empty

        <DataField("occupation"), DataMember(Name:="Occupation", EmitDefaultValue:=False)> _
        Protected m_Occupation As String = String.Empty

        <DataField("yearsemployed"), DataMember(Name:="YearsEmployed", EmitDefaultValue:=False)> _
        Protected m_YearsEmployed As Integer = 0

        <DataField("display_name"), DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Protected m_DisplayName As String = String.Empty

        <DataField("display_address"), DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)> _
        Protected m_DisplayAddress As String = String.Empty
#End Region

#Region "Public Properties"
        Public Overridable Property ApplicantNum() As IdValue
            Get
                ' Lazy creation means this getter never returns Nothing, and merely reading the
                ' property gives the object an ApplicantNum. An override should keep that behavior
                ' for callers that dereference the result directly.
                If m_ApplicantNum Is Nothing Then m_ApplicantNum = New IdValue

                Return m_ApplicantNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ApplicantNum, Value, "ApplicantNum", True)
            End Set
        End Property

        Public Property LOBId() As Integer
            Get
                Return m_LOBId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LOBId, value, "LOBId", True)
            End Set
        End Property
        Public Property Employer() As String
            Get
                Return m_Employer
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Employer, value, "Employer", True)
            End Set
        End Property

        Public Property Occupation() As String
            Get
                Return m_Occupation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Occupation, value, "Occupation", True)
            End Set
        End Property

        Public Property YearsEmployed() As Integer
            Get
                Return m_YearsEmployed
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_YearsEmployed, value, "YearsEmployed", True)
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property

        Public Property DisplayAddress() As String
            Get
                Return m_DisplayAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DisplayAddress, value, "DisplayAddress", True)
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        '******************************************************************************
        '                        Serialization Event Methods
        '
        ' Do not remove or change these methods! They can be modified if necessary, but
        ' do not delete them!
        '******************************************************************************
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only counts as blank here. An Employer of "   " is written as Nothing and
            ' so omitted; OnSerializedMethod then leaves it as "" in memory, so the spaces do not
            ' survive a serialize call.
            If String.IsNullOrWhiteSpace(m_Employer) Then m_Employer = Nothing
            If String.IsNullOrWhiteSpace(m_Occupation) Then m_Occupation = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayAddress) Then m_DisplayAddress = Nothing

        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing to undo the Nothing values set in OnSerializingMethod. This
            ' restores the empty-string defaults the field initializers give, so a serialize call
            ' does not leave the live object holding Nothing.
            If Me.m_Employer Is Nothing Then
                Me.m_Employer = String.Empty
            End If
            If Me.m_Occupation Is Nothing Then
                Me.m_Occupation = String.Empty
            End If
            If Me.m_DisplayName Is Nothing Then
                Me.m_DisplayName = String.Empty
            End If
            If Me.m_DisplayAddress Is Nothing Then
                Me.m_DisplayAddress = String.Empty
            End If

        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A member omitted on write arrives as Nothing, because the deserialized instance is
            ' created without running field initializers. These checks restore the empty-string
            ' default so callers can use string members without a null check.
            If Me.m_Employer Is Nothing Then
                Me.m_Employer = String.Empty
            End If
            If Me.m_Occupation Is Nothing Then
                Me.m_Occupation = String.Empty
            End If
            If Me.m_DisplayName Is Nothing Then
                Me.m_DisplayName = String.Empty
            End If
            If Me.m_DisplayAddress Is Nothing Then
                Me.m_DisplayAddress = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
