' Defines three data-contract records: a subject, a vehicle and a match result. Each holds only
' string fields that start as String.Empty, exposed through properties whose setters go through
' the inherited SetFieldValue. Each class also has three serialization callbacks that run in a
' fixed order. OnSerializing turns null, empty or whitespace values into Nothing so the
' EmitDefaultValue:=False members are left out of the output, OnSerialized puts String.Empty back
' once writing ends, and OnDeserialized fills any member absent from the input with String.Empty.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty.ReportObjects.ISOCoverageVerifierAuto
    ''' <summary>
    ''' The contract name defaults to the class name within the shared namespace URI, so renaming
    ''' the class changes the wire name, while each DataMember Name fixes its member name apart from
    ''' the field name. With no Order set, DataContractSerializer writes these members in ordinal
    ''' order of Name: DLStateNumber, DOB, FirstName, FromDate, Gender, LastName, Relation, SSN,
    ''' ToDate. DLStateNumber precedes DOB because uppercase 'L' sorts before 'O', and FirstName
    ''' precedes FromDate because 'i' sorts before 'r'.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SubjectRecord
        Inherits InsObject

#Region "Private Members"

        ''' <summary>
        ''' EmitDefaultValue:=False omits a string member only when it is Nothing, so the
        ''' String.Empty initializer alone would still be written as an empty element; that is why
        ''' OnSerializing nulls blank fields first. The serializer reads and writes these private
        ''' fields directly, so the property setters are not involved while deserializing.
        ''' </summary>
        <DataMember(Name:="FirstName", EmitDefaultValue:=False)>
        Private m_FirstName As String = String.Empty
        <DataMember(Name:="LastName", EmitDefaultValue:=False)>
        Private m_LastName As String = String.Empty
        <DataMember(Name:="DOB", EmitDefaultValue:=False)>
        Private m_DOB As String = String.Empty
        <DataMember(Name:="Gender", EmitDefaultValue:=False)>
        Private m_Gender As String = String.Empty
        <DataMember(Name:="SSN", EmitDefaultValue:=False)>
        Private m_SSN As String = String.Empty
        <DataMember(Name:="Relation", EmitDefaultValue:=False)>
        Private m_Relation As String = String.Empty
        <DataMember(Name:="DLStateNumber", EmitDefaultValue:=False)>
        Private m_DLStateNumber As String = String.Empty
        <DataMember(Name:="FromDate", EmitDefaultValue:=False)>
        Private m_FromDate As String = String.Empty
        <DataMember(Name:="ToDate", EmitDefaultValue:=False)>
        Private m_ToDate As String = String.Empty

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Each getter returns its field as stored. Each setter hands the field, the new value, its
        ''' own property name and True to the inherited SetFieldValue instead of assigning the field
        ''' itself; new members should follow the same pattern with a matching name string.
        ''' </summary>
        Public Property FirstName() As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                SetFieldValue(m_FirstName, value, "FirstName", True)
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                SetFieldValue(m_LastName, value, "LastName", True)
            End Set
        End Property

        ''' <summary>
        ''' DOB, FromDate and ToDate are plain strings, so this class does no date parsing, ordering
        ''' check between FromDate and ToDate, or format conversion on them.
        ''' </summary>
        Public Property DOB() As String
            Get
                Return m_DOB
            End Get
            Set(value As String)
                SetFieldValue(m_DOB, value, "DOB", True)
            End Set
        End Property

        Public Property Gender() As String
            Get
                Return m_Gender
            End Get
            Set(value As String)
                SetFieldValue(m_Gender, value, "Gender", True)
            End Set
        End Property

        ''' <summary>
        ''' SSN is held as an ordinary string like every other member and is written whenever it is
        ''' not blank; nothing in this class masks or reformats it.
        ''' </summary>
        Public Property SSN() As String
            Get
                Return m_SSN
            End Get
            Set(value As String)
                SetFieldValue(m_SSN, value, "SSN", True)
            End Set
        End Property

        Public Property Relation() As String
            Get
                Return m_Relation
            End Get
            Set(value As String)
                SetFieldValue(m_Relation, value, "Relation", True)
            End Set
        End Property

        Public Property DLStateNumber() As String
            Get
                Return m_DLStateNumber
            End Get
            Set(value As String)
                SetFieldValue(m_DLStateNumber, value, "DLStateNumber", True)
            End Set
        End Property

        Public Property FromDate() As String
            Get
                Return m_FromDate
            End Get
            Set(value As String)
                SetFieldValue(m_FromDate, value, "FromDate", True)
            End Set
        End Property

        Public Property ToDate() As String
            Get
                Return m_ToDate
            End Get
            Set(value As String)
                SetFieldValue(m_ToDate, value, "ToDate", True)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Runs just before the serializer reads the fields and changes the live object, not a
        ''' copy. String.IsNullOrWhiteSpace treats Nothing, "" and whitespace-only text alike, so a
        ''' FirstName of "   " becomes Nothing here and is omitted from the output, while "Ann" is
        ''' kept unchanged. Each field is checked on its own, so the order of the checks has no
        ''' effect.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FirstName) Then
                m_FirstName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastName) Then
                m_LastName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DOB) Then
                m_DOB = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Gender) Then
                m_Gender = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SSN) Then
                m_SSN = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Relation) Then
                m_Relation = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DLStateNumber) Then
                m_DLStateNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FromDate) Then
                m_FromDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ToDate) Then
                m_ToDate = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing ends and turns each Nothing back into String.Empty so the getters
        ''' again return "". Whitespace does not come back: a FirstName of "   " leaves
        ''' serialization as "". If the write throws before this callback runs, the blanked fields
        ''' stay Nothing and the getters return Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_FirstName Is Nothing Then
                m_FirstName = String.Empty
            End If
            If m_LastName Is Nothing Then
                m_LastName = String.Empty
            End If
            If m_DOB Is Nothing Then
                m_DOB = String.Empty
            End If
            If m_Gender Is Nothing Then
                m_Gender = String.Empty
            End If
            If m_SSN Is Nothing Then
                m_SSN = String.Empty
            End If
            If m_Relation Is Nothing Then
                m_Relation = String.Empty
            End If
            If m_DLStateNumber Is Nothing Then
                m_DLStateNumber = String.Empty
            End If
            If m_FromDate Is Nothing Then
                m_FromDate = String.Empty
            End If
            If m_ToDate Is Nothing Then
                m_ToDate = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' DataContractSerializer builds the object without running constructors or field
        ''' initializers. Any member missing from the input, including every one OnSerializing
        ''' dropped, therefore arrives as Nothing, and this step restores String.Empty for it. A
        ''' member present in the input with empty text is already "" and is left alone.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_FirstName Is Nothing Then
                m_FirstName = String.Empty
            End If
            If m_LastName Is Nothing Then
                m_LastName = String.Empty
            End If
            If m_DOB Is Nothing Then
                m_DOB = String.Empty
            End If
            If m_Gender Is Nothing Then
                m_Gender = String.Empty
            End If
            If m_SSN Is Nothing Then
                m_SSN = String.Empty
            End If
            If m_Relation Is Nothing Then
                m_Relation = String.Empty
            End If
            If m_DLStateNumber Is Nothing Then
                m_DLStateNumber = String.Empty
            End If
            If m_FromDate Is Nothing Then
                m_FromDate = String.Empty
            End If
            If m_ToDate Is Nothing Then
                m_ToDate = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Uses the same contract namespace, setter pattern and callback scheme as SubjectRecord.
    ''' Members go out in ordinal order of Name: ClassCode, CollDed, CompDed, Make, Model, VIN,
    ''' Year. ClassCode precedes CollDed because 'l' sorts before 'o', and CollDed precedes CompDed
    ''' because 'l' sorts before 'm'.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class VehicleRecord
        Inherits InsObject

#Region "Private Members"

        ''' <summary>
        ''' Year is kept as text, so a value such as "2019" is neither parsed nor range-checked in
        ''' this class, and a blank Year is dropped from the output like any other blank member.
        ''' </summary>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Private m_Year As String = String.Empty
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Private m_Make As String = String.Empty
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Private m_Model As String = String.Empty
        <DataMember(Name:="ClassCode", EmitDefaultValue:=False)>
        Private m_ClassCode As String = String.Empty
        <DataMember(Name:="VIN", EmitDefaultValue:=False)>
        Private m_VIN As String = String.Empty
        <DataMember(Name:="CollDed", EmitDefaultValue:=False)>
        Private m_CollDed As String = String.Empty
        <DataMember(Name:="CompDed", EmitDefaultValue:=False)>
        Private m_CompDed As String = String.Empty

#End Region

#Region "Public Properties"

        Public Property Year() As String
            Get
                Return m_Year
            End Get
            Set(value As String)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                SetFieldValue(m_Make, value, "Make", True)
            End Set
        End Property

        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property

        Public Property ClassCode() As String
            Get
                Return m_ClassCode
            End Get
            Set(value As String)
                SetFieldValue(m_ClassCode, value, "ClassCode", True)
            End Set
        End Property

        Public Property VIN() As String
            Get
                Return m_VIN
            End Get
            Set(value As String)
                SetFieldValue(m_VIN, value, "VIN", True)
            End Set
        End Property

        Public Property CollDed() As String
            Get
                Return m_CollDed
            End Get
            Set(value As String)
                SetFieldValue(m_CollDed, value, "CollDed", True)
            End Set
        End Property

        Public Property CompDed() As String
            Get
                Return m_CompDed
            End Get
            Set(value As String)
                SetFieldValue(m_CompDed, value, "CompDed", True)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Nulls each blank member before the write. A VIN of "" is therefore not written at all,
        ''' whereas without this step it would appear as an empty element.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Year) Then
                m_Year = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Model) Then
                m_Model = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClassCode) Then
                m_ClassCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VIN) Then
                m_VIN = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CollDed) Then
                m_CollDed = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CompDed) Then
                m_CompDed = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores String.Empty after the write so that code using the object after serializing
        ''' still gets "" rather than Nothing from these getters.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Year Is Nothing Then
                m_Year = String.Empty
            End If
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_ClassCode Is Nothing Then
                m_ClassCode = String.Empty
            End If
            If m_VIN Is Nothing Then
                m_VIN = String.Empty
            End If
            If m_CollDed Is Nothing Then
                m_CollDed = String.Empty
            End If
            If m_CompDed Is Nothing Then
                m_CompDed = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Turns members absent from the input into String.Empty, because field initializers do not
        ''' run when the serializer creates the instance.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Year Is Nothing Then
                m_Year = String.Empty
            End If
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_ClassCode Is Nothing Then
                m_ClassCode = String.Empty
            End If
            If m_VIN Is Nothing Then
                m_VIN = String.Empty
            End If
            If m_CollDed Is Nothing Then
                m_CollDed = String.Empty
            End If
            If m_CompDed Is Nothing Then
                m_CompDed = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Holds one score and three reason slots, all as text, using the same callback scheme. Members
    ''' go out as MatchReason1, MatchReason2, MatchReason3, MatchScore, since 'R' sorts before 'S'.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class MatchRecord
        Inherits InsObject

#Region "Private Members"

        ''' <summary>
        ''' MatchScore is a string, so this class does no numeric parsing or range check. "85" and
        ''' "085" are different values to it.
        ''' </summary>
        <DataMember(Name:="MatchScore", EmitDefaultValue:=False)>
        Private m_MatchScore As String = String.Empty
        <DataMember(Name:="MatchReason1", EmitDefaultValue:=False)>
        Private m_MatchReason1 As String = String.Empty
        <DataMember(Name:="MatchReason2", EmitDefaultValue:=False)>
        Private m_MatchReason2 As String = String.Empty
        <DataMember(Name:="MatchReason3", EmitDefaultValue:=False)>
        Private m_MatchReason3 As String = String.Empty

#End Region

#Region "Public Properties"

        Public Property MatchScore() As String
            Get
                Return m_MatchScore
            End Get
            Set(value As String)
                SetFieldValue(m_MatchScore, value, "MatchScore", True)
            End Set
        End Property

        ''' <summary>
        ''' The three reason properties are independent slots. MatchReason2 can be set while
        ''' MatchReason1 is blank, and any blank slot is simply left out on serialization.
        ''' </summary>
        Public Property MatchReason1() As String
            Get
                Return m_MatchReason1
            End Get
            Set(value As String)
                SetFieldValue(m_MatchReason1, value, "MatchReason1", True)
            End Set
        End Property

        Public Property MatchReason2() As String
            Get
                Return m_MatchReason2
            End Get
            Set(value As String)
                SetFieldValue(m_MatchReason2, value, "MatchReason2", True)
            End Set
        End Property

        Public Property MatchReason3() As String
            Get
                Return m_MatchReason3
            End Get
            Set(value As String)
                SetFieldValue(m_MatchReason3, value, "MatchReason3", True)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Nulls the score and each reason that is Nothing, empty or whitespace, so only filled
        ''' slots are written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_MatchScore) Then
                m_MatchScore = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MatchReason1) Then
                m_MatchReason1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MatchReason2) Then
                m_MatchReason2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MatchReason3) Then
                m_MatchReason3 = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Returns the nulled slots to String.Empty once the write is done. A whitespace-only
        ''' reason comes back as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_MatchScore Is Nothing Then
                m_MatchScore = String.Empty
            End If
            If m_MatchReason1 Is Nothing Then
                m_MatchReason1 = String.Empty
            End If
            If m_MatchReason2 Is Nothing Then
                m_MatchReason2 = String.Empty
            End If
            If m_MatchReason3 Is Nothing Then
                m_MatchReason3 = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Fills any slot missing from the input with String.Empty, so a match read with only
        ''' MatchScore present reports "" for all three reasons.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_MatchScore Is Nothing Then
                m_MatchScore = String.Empty
            End If
            If m_MatchReason1 Is Nothing Then
                m_MatchReason1 = String.Empty
            End If
            If m_MatchReason2 Is Nothing Then
                m_MatchReason2 = String.Empty
            End If
            If m_MatchReason3 Is Nothing Then
                m_MatchReason3 = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
