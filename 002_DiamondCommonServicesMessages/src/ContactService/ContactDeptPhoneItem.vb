' Holds one department phone entry for transfer as a data contract, tied to a department through
' ContactDepartmentId. Both string fields take the same round trip through the serialization
' callbacks. Blank or whitespace values become Nothing just before writing, so they are left out
' of the message. Any Nothing value becomes String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace ContactService
    <DataContract()> _
    Public Class ContactDeptPhoneItem
        Inherits Objects.InsObject

        ''' <summary>
        ''' Uses the same DataField name, webcontactdepartment_id, as ContactDeptItem and
        ''' ContactItem, and a value of 0 is not written.
        ''' </summary>
        <DataField("webcontactdepartment_id")>
        <DataMember(Name:="ContactDepartmentId", EmitDefaultValue:=False)>
        Private m_ContactDepartmentId As Integer

        <DataField("department_phone_number")>
        <DataMember(Name:="DepartmentPhoneNumber", EmitDefaultValue:=False)>
        Private m_DepartmentPhoneNumber As String

        <DataField("phone_dscr")>
        <DataMember(Name:="PhoneDscr", EmitDefaultValue:=False)>
        Private m_PhoneDscr As String

        Public Property ContactDepartmentId As Integer
            Get
                Return m_ContactDepartmentId
            End Get
            Set(value As Integer)
                m_ContactDepartmentId = value
            End Set
        End Property

        Public Property DepartmentPhoneNumber As String
            Get
                Return m_DepartmentPhoneNumber
            End Get
            Set(value As String)
                m_DepartmentPhoneNumber = value
            End Set
        End Property
        
        Public Property PhoneDscr As String
            Get
                Return m_PhoneDscr
            End Get
            Set(value As String)
                m_PhoneDscr = value
            End Set
        End Property

        ''' <summary>
        ''' Each string is checked on its own, so a blank number with a filled PhoneDscr sends only
        ''' PhoneDscr.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'handle null strings
            If String.IsNullOrWhiteSpace(m_DepartmentPhoneNumber) Then m_DepartmentPhoneNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PhoneDscr) Then m_PhoneDscr = Nothing
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'handle null strings
            If m_DepartmentPhoneNumber Is Nothing Then m_DepartmentPhoneNumber = String.Empty
            If m_PhoneDscr Is Nothing Then m_PhoneDscr = String.Empty
        End Sub
        ''' <summary>
        ''' After a read, neither string is Nothing, so callers can use both without a Nothing
        ''' check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'handle null strings
            If m_DepartmentPhoneNumber Is Nothing Then m_DepartmentPhoneNumber = String.Empty
            If m_PhoneDscr Is Nothing Then m_PhoneDscr = String.Empty
        End Sub
    End Class
End Namespace
