' Holds a good student questionnaire as a serializable data contract on InsObject: applicant name,
' gender and birth date, school, rank, achievement flags, agency details and policy number. Each
' setter passes the private field and the property name to the base SetFieldValue, and
' QuestionnaireNum is created on first read. Unlike the table-mapped classes, its fields carry
' only DataMember names, with no DataField or DataTable mapping. Serialization callbacks drop
' blank strings from the output and put an empty birth date in its nothing state. They restore
' String.Empty and the empty date after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Policy

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class GoodStudentQuestionnaire
        Inherits InsObject

        ' Constructor
#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

        ' Properties
#Region " Public Properties "
        '========================================================================

        Public Property [QuestionnaireNum]() As IdValue
            Get
                ' Lazy creation means QuestionnaireNum never returns Nothing; the first read on a
                ' fresh or deserialized object stores a new IdValue in the field.
                If m_QuestionnaireNum Is Nothing Then
                    m_QuestionnaireNum = New IdValue()
                End If
                Return m_QuestionnaireNum
            End Get
            Set(ByVal Value As IdValue)
                MyBase.SetFieldValue(m_QuestionnaireNum, Value, "QuestionnaireNum", True)
            End Set
        End Property

        Public Property [AgencyCode]() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_AgencyCode, Value, "AgencyCode", True)
            End Set
        End Property

        Public Property [Name]() As String
            Get
                Return m_Name
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_Name, Value, "Name", True)
            End Set
        End Property
        ' Applicant
        Public Property [Gender]() As Integer
            Get
                Return m_Gender
            End Get
            Set(ByVal Value As Integer)
                ' Gender, RankId and EducationLocation are plain Integers, so 0 is their unset
                ' value; it is omitted on write and read back as 0.
                MyBase.SetFieldValue(m_Gender, Value, "Gender", True)
            End Set
        End Property

        Public Property [DateOfBirth]() As InsDateTime
            Get
                Return m_DateOfBirth
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_DateOfBirth, Value, "DateOfBirth", True)
            End Set
        End Property

        Public Property [SchoolNameAddress]() As String
            Get
                Return m_SchoolNameAddress
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_SchoolNameAddress, Value, "SchoolNameAddress", True)
            End Set
        End Property

        Public Property [RankId]() As Integer
            Get
                Return m_RankId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_RankId, Value, "RankId", True)
            End Set
        End Property

        Public Property [OtherRank]() As String
            Get
                Return m_OtherRank
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_OtherRank, Value, "OtherRank", True)
            End Set
        End Property

        Public Property [UpperTwentyPercent]() As Boolean
            Get
                Return m_UpperTwentyPercent
            End Get
            Set(ByVal Value As Boolean)
                ' UpperTwentyPercent, BAaverage, Gpa3 and DeansList are independent Booleans, and
                ' nothing here requires any of them to be set. A False value is omitted on write
                ' and read back as False.
                MyBase.SetFieldValue(m_UpperTwentyPercent, Value, "UpperTwentyPercent", True)
            End Set
        End Property

        Public Property [BAaverage]() As Boolean
            Get
                Return m_BAaverage
            End Get
            Set(ByVal Value As Boolean)
                MyBase.SetFieldValue(m_BAaverage, Value, "BAaverage", True)
            End Set
        End Property

        Public Property [Gpa3]() As Boolean
            Get
                Return m_Gpa3
            End Get
            Set(ByVal Value As Boolean)
                MyBase.SetFieldValue(m_Gpa3, Value, "Gpa3", True)
            End Set
        End Property

        Public Property [DeansList]() As Boolean
            Get
                Return m_DeansList
            End Get
            Set(ByVal Value As Boolean)
                MyBase.SetFieldValue(m_DeansList, Value, "DeansList", True)
            End Set
        End Property

        Public Property [AgencyName]() As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_AgencyName, Value, "AgencyName", True)
            End Set
        End Property

        Public Property [EducationLocation]() As Integer
            Get
                Return m_EducationLocation
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(m_EducationLocation, Value, "EducationLocation", True)
            End Set
        End Property

        Public Property [PrintNotice]() As Boolean
            Get
                Return m_PrintNotice
            End Get
            Set(ByVal Value As Boolean)
                MyBase.SetFieldValue(m_PrintNotice, Value, "PrintNotice", True)
            End Set
        End Property

        Public Property [PolicyNumber]() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property


#End Region


        ' Members
#Region " Protected and Friend Members "

        ''' <summary>
        ''' Fields are Private rather than Protected, so derived classes reach them only through the
        ''' properties and their SetFieldValue path.
        ''' </summary>
        <DataMember(Name:="QuestionnaireNum", EmitDefaultValue:=False)> Private m_QuestionnaireNum As IdValue
        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Private m_AgencyCode As String = String.Empty
        <DataMember(Name:="Name", EmitDefaultValue:=False)> Private m_Name As String = String.Empty
        <DataMember(Name:="Gender", EmitDefaultValue:=False)> Private m_Gender As Integer
        ''' <summary>
        ''' m_DateOfBirth has no initializer; only the callbacks move it between its empty and
        ''' nothing states.
        ''' </summary>
        <DataMember(Name:="DateOfBirth", EmitDefaultValue:=False)> Private m_DateOfBirth As InsDateTime
        <DataMember(Name:="SchoolNameAddress", EmitDefaultValue:=False)> Private m_SchoolNameAddress As String = String.Empty
        <DataMember(Name:="RankId", EmitDefaultValue:=False)> Private m_RankId As Integer
        <DataMember(Name:="OtherRank", EmitDefaultValue:=False)> Private m_OtherRank As String = String.Empty
        <DataMember(Name:="UpperTwentyPercent", EmitDefaultValue:=False)> Private m_UpperTwentyPercent As Boolean
        <DataMember(Name:="BAaverage", EmitDefaultValue:=False)> Private m_BAaverage As Boolean
        <DataMember(Name:="Gpa3", EmitDefaultValue:=False)> Private m_Gpa3 As Boolean
        <DataMember(Name:="DeansList", EmitDefaultValue:=False)> Private m_DeansList As Boolean
        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> Private m_AgencyName As String = String.Empty
        <DataMember(Name:="EducationLocation", EmitDefaultValue:=False)> Private m_EducationLocation As Integer
        <DataMember(Name:="PrintNotice", EmitDefaultValue:=False)> Private m_PrintNotice As Boolean
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty

        ' Serilization 
#Region " Serialization "

        ''' <summary>
        ''' Runs before writing. Each of the six initialized strings that is Nothing, "" or
        ''' whitespace-only becomes Nothing, so EmitDefaultValue:=False leaves it out; an AgencyCode
        ''' of " " is dropped rather than written as a space.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_AgencyCode)) Then
                m_AgencyCode = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_Name)) Then
                m_Name = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_SchoolNameAddress)) Then
                m_SchoolNameAddress = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_OtherRank)) Then
                m_OtherRank = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_AgencyName)) Then
                m_AgencyName = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_PolicyNumber)) Then
                m_PolicyNumber = Nothing
            End If

            ' The birth date is not replaced; its own SetToNothing changes its state while the
            ' field keeps the same value.
            If (m_DateOfBirth.IsEmpty()) Then
                m_DateOfBirth.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back in each nulled string, so the live object
        ''' has no Nothing strings. A field that held only whitespace before serialization is ""
        ''' from here on.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_AgencyCode Is Nothing) Then
                m_AgencyCode = String.Empty
            End If

            If (m_Name Is Nothing) Then
                m_Name = String.Empty
            End If

            If (m_SchoolNameAddress Is Nothing) Then
                m_SchoolNameAddress = String.Empty
            End If

            If (m_OtherRank Is Nothing) Then
                m_OtherRank = String.Empty
            End If

            If (m_AgencyName Is Nothing) Then
                m_AgencyName = String.Empty
            End If

            If (m_PolicyNumber Is Nothing) Then
                m_PolicyNumber = String.Empty
            End If

            If (m_DateOfBirth.IsNothing()) Then
                m_DateOfBirth.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' The serializer does not run field initializers, so any absent string member arrives as
        ''' Nothing and is reset here. m_QuestionnaireNum is not restored; the property getter
        ''' creates it on first read instead.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_AgencyCode Is Nothing) Then
                m_AgencyCode = String.Empty
            End If

            If (m_Name Is Nothing) Then
                m_Name = String.Empty
            End If

            If (m_SchoolNameAddress Is Nothing) Then
                m_SchoolNameAddress = String.Empty
            End If

            If (m_OtherRank Is Nothing) Then
                m_OtherRank = String.Empty
            End If

            If (m_AgencyName Is Nothing) Then
                m_AgencyName = String.Empty
            End If

            If (m_PolicyNumber Is Nothing) Then
                m_PolicyNumber = String.Empty
            End If

            If (m_DateOfBirth.IsNothing()) Then
                m_DateOfBirth.SetToEmpty()
            End If
        End Sub

#End Region

#End Region
    End Class
End Namespace
