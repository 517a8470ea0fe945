' Flattens a contact into one transfer record. It holds ids for the contact, its phone link, the
' phone and the department, plus the phone number, the phone and department descriptions, the
' names and the email, all sent as a data contract. Each property reads or writes its private
' field directly. The three serialization callbacks treat the six string fields alike:
' OnSerializingMethod turns blank or whitespace values into Nothing so EmitDefaultValue:=False
' omits them, and OnSerializedMethod and OnDeserializedMethod turn Nothing back into String.Empty.
' The Integer ids have no such handling, so an id of 0 is simply left out and reads back as 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace ContactService
    <DataContract()> _
    Public Class ContactItem
        Inherits Objects.InsObject

        ''' <summary>
        ''' Four Integer keys follow. With EmitDefaultValue:=False, each key that is 0 is absent
        ''' from the message, so the receiver cannot tell an absent id from an explicit 0.
        ''' </summary>
        <DataField("webcontactwebphonelink_id")>
        <DataMember(Name:="ContactPhoneLinkId", EmitDefaultValue:=False)>
        Private m_ContactPhoneLinkId As Integer

        <DataField("webcontact_id")>
        <DataMember(Name:="ContactId", EmitDefaultValue:=False)>
        Private m_ContactId As Integer

        <DataField("webphone_id")>
        <DataMember(Name:="PhoneId", EmitDefaultValue:=False)>
        Private m_PhoneId As Integer

        ''' <summary>
        ''' Shares its DataField name with ContactDeptItem and ContactDeptPhoneItem, which gives the
        ''' three items a common key.
        ''' </summary>
        <DataField("webcontactdepartment_id")>
        <DataMember(Name:="ContactDepartmentId", EmitDefaultValue:=False)>
        Private m_ContactDepartmentId As Integer

        <DataField("contact_phone_number")>
        <DataMember(Name:="ContactPhoneNumber", EmitDefaultValue:=False)>
        Private m_ContactPhoneNumber As String

        <DataField("contact_phone_dscr")>
        <DataMember(Name:="ContactPhoneDscr", EmitDefaultValue:=False)>
        Private m_ContactPhoneDscr As String

        ''' <summary>
        ''' Holds the department text in the same record as ContactDepartmentId.
        ''' </summary>
        <DataField("contact_department_dscr")>
        <DataMember(Name:="ContactDepartmentDscr", EmitDefaultValue:=False)>
        Private m_ContactDepartmentDscr As String

        <DataField("firstname")>
        <DataMember(Name:="FirstName", EmitDefaultValue:=False)>
        Private m_FirstName As String

        <DataField("lastname")>
        <DataMember(Name:="LastName", EmitDefaultValue:=False)>
        Private m_LastName As String

        <DataField("email")>
        <DataMember(Name:="Email", EmitDefaultValue:=False)>
        Private m_Email As String

        Public Property ContactPhoneLinkId As Integer
            Get
                Return m_ContactPhoneLinkId
            End Get
            Set(value As Integer)
                m_ContactPhoneLinkId = value
            End Set
        End Property

        Public Property ContactId As Integer
            Get
                Return m_ContactId
            End Get
            Set(value As Integer)
                m_ContactId = value
            End Set
        End Property

        Public Property PhoneId As Integer
            Get
                Return m_PhoneId
            End Get
            Set(value As Integer)
                m_PhoneId = value
            End Set
        End Property

        Public Property ContactDepartmentId As Integer
            Get
                Return m_ContactDepartmentId
            End Get
            Set(value As Integer)
                m_ContactDepartmentId = value
            End Set
        End Property

        Public Property ContactPhoneNumber As String
            Get
                Return m_ContactPhoneNumber
            End Get
            Set(value As String)
                m_ContactPhoneNumber = value
            End Set
        End Property

        Public Property ContactPhoneDscr As String
            Get
                Return m_ContactPhoneDscr
            End Get
            Set(value As String)
                m_ContactPhoneDscr = value
            End Set
        End Property

        Public Property ContactDepartmentDscr As String
            Get
                Return m_ContactDepartmentDscr
            End Get
            Set(value As String)
                m_ContactDepartmentDscr = value
            End Set
        End Property

        Public Property FirstName As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                m_FirstName = value
            End Set
        End Property

        Public Property LastName As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                m_LastName = value
            End Set
        End Property

        Public Property Email As String
            Get
                Return m_Email
            End Get
            Set(value As String)
                m_Email = value
            End Set
        End Property

        ''' <summary>
        ''' Example: with FirstName set to two spaces and LastName set to X, the message carries
        ''' LastName but no FirstName. IsNullOrWhiteSpace counts tabs and spaces as blank, so those
        ''' values are treated like empty ones.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'handle null strings
            If String.IsNullOrWhiteSpace(m_ContactPhoneNumber) Then m_ContactPhoneNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ContactPhoneDscr) Then m_ContactPhoneDscr = Nothing
            If String.IsNullOrWhiteSpace(m_ContactDepartmentDscr) Then m_ContactDepartmentDscr = Nothing
            If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
            If String.IsNullOrWhiteSpace(m_Email) Then m_Email = Nothing
        End Sub
        ''' <summary>
        ''' Restores the empty-string form after the write. A field that held only whitespace before
        ''' serialization now holds an empty string, not its earlier spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'handle null strings
            If m_ContactPhoneNumber Is Nothing Then m_ContactPhoneNumber = String.Empty
            If m_ContactPhoneDscr Is Nothing Then m_ContactPhoneDscr = String.Empty
            If m_ContactDepartmentDscr Is Nothing Then m_ContactDepartmentDscr = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_Email Is Nothing Then m_Email = String.Empty
        End Sub
        ''' <summary>
        ''' Fields missing from the incoming message stay Nothing after deserialization. This pass
        ''' gives each of the six strings an empty value instead, which matches the state after
        ''' OnSerializedMethod.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'handle null strings
            If m_ContactPhoneNumber Is Nothing Then m_ContactPhoneNumber = String.Empty
            If m_ContactPhoneDscr Is Nothing Then m_ContactPhoneDscr = String.Empty
            If m_ContactDepartmentDscr Is Nothing Then m_ContactDepartmentDscr = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_Email Is Nothing Then m_Email = String.Empty
        End Sub
    End Class
End Namespace
