' Carries one driver's identifying details for a credit request. It is a data contract only, with
' no table mapping. Every field is private, each getter returns its field unchanged, and writes go
' through SetFieldValue with the property name. Three serialization hooks bracket each write and
' read. Blank strings and an empty birth date are set to their nothing state so they are omitted,
' then restored to empty values on this object after writing and on the new object after reading.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Driver details for a third party ncf credit application
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class Detail
        Inherits InsObject


#Region "Data Elements"

        ''' <summary>
        ''' Every string field starts as an empty string, and the hooks treat that as the normal
        ''' state. Nothing appears only while a write is in progress, or if a setter stores it.
        ''' </summary>
        <DataMember([Name]:="Quoteback", EmitDefaultValue:=False)>
        Private m_Quoteback As String = String.Empty

        <DataMember([Name]:="DriversLicenseNumber", EmitDefaultValue:=False)>
        Private m_DriversLicenseNumber As String = String.Empty

        <DataMember([Name]:="LastName", EmitDefaultValue:=False)>
        Private m_LastName As String = String.Empty

        <DataMember([Name]:="FirstName", EmitDefaultValue:=False)>
        Private m_FirstName As String = String.Empty

        <DataMember([Name]:="MiddleName", EmitDefaultValue:=False)>
        Private m_MiddleName As String = String.Empty

        <DataMember([Name]:="Suffix", EmitDefaultValue:=False)>
        Private m_Suffix As String = String.Empty

        ''' <summary>
        ''' The only date in this class. Its empty state is swapped for the nothing state while
        ''' writing, so an unknown birth date can be omitted.
        ''' </summary>
        <DataMember([Name]:="DateOfBirth", EmitDefaultValue:=False)>
        Private m_DateOfBirth As InsDateTime

        <DataMember([Name]:="SexCode", EmitDefaultValue:=False)>
        Private m_SexCode As String = String.Empty

        <DataMember([Name]:="SSN", EmitDefaultValue:=False)>
        Private m_SSN As String = String.Empty

        ''' <summary>
        ''' DriverNum is text and is handled by the hooks like the other strings. DisplayNum below
        ''' is an integer, and is simply omitted when 0.
        ''' </summary>
        <DataMember([Name]:="DriverNum", EmitDefaultValue:=False)>
        Private m_DriverNum As String = String.Empty


        <DataMember([Name]:="DisplayNum", EmitDefaultValue:=False)>
        Private m_DisplayNum As Integer


        ''' <summary>
        ''' Omitted on write when 0, and read back as 0, because the hooks do not touch integers.
        ''' </summary>
        <DataMember([Name]:="DriverLicenseStateId", EmitDefaultValue:=False)>
        Private m_DriverLicenseStateId As Integer

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Only chains to the base constructor; the starting values come from the field
        ''' initializers above.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Properties"
        Public Property Quoteback() As String
            Get
                Return m_Quoteback
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Quoteback, value, "Quoteback")
            End Set
        End Property
        Public Property DriversLicenseNumber() As String
            Get
                Return m_DriversLicenseNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DriversLicenseNumber, value, "DriversLicenseNumber")
            End Set
        End Property
        Public Property LastName() As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LastName, value, "LastName")
            End Set
        End Property
        Public Property FirstName() As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FirstName, value, "FirstName")
            End Set
        End Property
        Public Property MiddleName() As String
            Get
                Return m_MiddleName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_MiddleName, value, "MiddleName")
            End Set
        End Property
        Public Property Suffix() As String
            Get
                Return m_Suffix
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Suffix, value, "Suffix")
            End Set
        End Property
        ''' <summary>
        ''' Returns the stored value as it is, with no lazy creation.
        ''' </summary>
        Public Property DateOfBirth() As InsDateTime
            Get
                Return m_DateOfBirth
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateOfBirth, value, "DateOfBirth")
            End Set
        End Property
        Public Property SexCode() As String
            Get
                Return m_SexCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SexCode, value, "SexCode")
            End Set
        End Property
        ''' <summary>
        ''' Stored and returned exactly as given; nothing here formats or checks the value.
        ''' </summary>
        Public Property SSN() As String
            Get
                Return m_SSN
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_SSN, value, "SSN")
            End Set
        End Property
        Public Property DriverNum() As String
            Get
                Return m_DriverNum
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DriverNum, value, "DriverNum")
            End Set
        End Property

        Public Property DisplayNum As Integer
            Get
                Return m_DisplayNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DisplayNum, value, "DisplayNum")
            End Set
        End Property

        Public Property DriverLicenseStateId As Integer
            Get
                Return m_DriverLicenseStateId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DriverLicenseStateId, value, "DriverLicenseStateId")
            End Set
        End Property
#End Region

#Region " Serialization "


        ''' <summary>
        ''' Before writing, each of these strings that is null, empty or only whitespace becomes
        ''' Nothing. A driver with no middle name or suffix therefore sends neither member, and a
        ''' LastName of " " is dropped as well.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Quoteback) Then m_Quoteback = Nothing
            If String.IsNullOrWhiteSpace(m_DriversLicenseNumber) Then m_DriversLicenseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
            If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_MiddleName) Then m_MiddleName = Nothing
            If String.IsNullOrWhiteSpace(m_Suffix) Then m_Suffix = Nothing
            If String.IsNullOrWhiteSpace(m_SexCode) Then m_SexCode = Nothing
            If String.IsNullOrWhiteSpace(m_SSN) Then m_SSN = Nothing
            If String.IsNullOrWhiteSpace(m_DriverNum) Then m_DriverNum = Nothing

            ' The birth date is handled the same way through the empty and nothing states of
            ' InsDateTime.
            If m_DateOfBirth.IsEmpty Then m_DateOfBirth.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and restores empty strings on this live object. Any value that was
        ''' whitespace only stays an empty string from here on.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
            If m_DriversLicenseNumber Is Nothing Then m_DriversLicenseNumber = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_Suffix Is Nothing Then m_Suffix = String.Empty
            If m_SexCode Is Nothing Then m_SexCode = String.Empty
            If m_SSN Is Nothing Then m_SSN = String.Empty
            If m_DriverNum Is Nothing Then m_DriverNum = String.Empty

            ' Returns a birth date that was set to nothing for the write back to its empty state.
            If m_DateOfBirth.IsNothing Then m_DateOfBirth.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs on the newly read object, where omitted members arrive as Nothing because
        ''' initializers are not run. Resetting them to empty strings gives the same state as an
        ''' object built with New.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
            If m_DriversLicenseNumber Is Nothing Then m_DriversLicenseNumber = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_Suffix Is Nothing Then m_Suffix = String.Empty
            If m_SexCode Is Nothing Then m_SexCode = String.Empty
            If m_SSN Is Nothing Then m_SSN = String.Empty
            If m_DriverNum Is Nothing Then m_DriverNum = String.Empty

            ' A birth date that was omitted or arrived in the nothing state is set back to empty.
            If m_DateOfBirth.IsNothing Then m_DateOfBirth.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
