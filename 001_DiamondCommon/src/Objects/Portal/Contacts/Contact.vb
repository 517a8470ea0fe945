' Represents one web contact row. Each column-backed field carries both a DataField mapping to the
' WebContact table and a DataMember name for the data contract, and every public setter routes
' through the base SetFieldValue with the property name. The contact's phones travel in a Phones
' collection, which the lazily built Children property exposes to the base class as a named child.
' Clone copies the whole object and then gives the copy a new ContactId. Three serialization
' callbacks turn blank strings into Nothing just before writing, then back into String.Empty after
' writing and after reading, so a serialized or deserialized contact holds String.Empty rather
' than Nothing in its four text fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Portal.Contacts
    <Serializable(), _
    CLSCompliant(True), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Contacts/"), _
DataTable("Connection_Diamond", "WebContact", "webcontact_id", New String() {"webcontact_id"}), _
    DataFieldMissing("added_date"), KnownType(GetType(Phone))> _
    Partial Public Class Contact
        Inherits InsTableObject
        Implements Interfaces.IPortalConfigurationObject

#Region "Constructor"

        Public Sub New()
        End Sub

#End Region

#Region "Fields"

        ''' <summary>
        ''' Carries only a DataMember and no DataField, so it is exchanged through the data contract
        ''' but has no column in the WebContact mapping.
        ''' </summary>
        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)> _
        Protected m_ActionTypeId As Enums.Configuration.ActionType

        ''' <summary>
        ''' With EmitDefaultValue:=False, a False value is left out of the serialized output, and a
        ''' reader that receives no Active member keeps the Boolean default, False.
        ''' </summary>
        <DataMember(Name:="Active", EmitDefaultValue:=False), _
        DataField("active")> _
        Protected m_Active As Boolean

        ''' <summary>
        ''' Built on the first read of Children and never serialized, so a deserialized contact
        ''' rebuilds it on demand.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of Contact)

        ''' <summary>
        ''' Holds the department's key as a plain Integer, whereas ContactDepartment stores its own
        ''' key as an IdValue.
        ''' </summary>
        <DataMember(Name:="ContactDepartmentId", EmitDefaultValue:=False), _
        DataField("webcontactdepartment_id")> _
        Protected m_ContactDepartmentId As Integer

        ''' <summary>
        ''' Key column webcontact_id; Clone replaces this value on the copy.
        ''' </summary>
        <DataMember(Name:="ContactId", EmitDefaultValue:=False), _
        DataField("webcontact_id")> _
        Protected m_ContactId As IdValue

        <DataMember(Name:="EmailAddress", EmitDefaultValue:=False), _
        DataField("email")> _
        Protected m_EmailAddress As String

        <DataMember(Name:="FirstName", EmitDefaultValue:=False), _
        DataField("firstname")> _
        Protected m_FirstName As String

        <DataMember(Name:="LastName", EmitDefaultValue:=False), _
        DataField("lastname")> _
        Protected m_LastName As String

        <DataMember(Name:="Title", EmitDefaultValue:=False), _
        DataField("title")> _
        Protected m_Title As String

        <DataMember(Name:="TableOrder", EmitDefaultValue:=False), _
        DataField("tableorder")> _
        Protected m_TableOrder As Integer

        ''' <summary>
        ''' Called RouteId in code and in the contract, but mapped to the site_id column.
        ''' </summary>
        <DataMember(Name:="RouteId", EmitDefaultValue:=False), _
        DataField("site_id")> _
        Protected m_RouteId As Integer

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False), _
        DataField("agency_id")> _
        Protected m_AgencyId As Integer
        ''' <summary>
        ''' Like ActionTypeId, this is a contract member only; phones are not a column of this table
        ''' and reach the base class through Children.
        ''' </summary>
        <DataMember(Name:="Phones", EmitDefaultValue:=False)>
        Private m_Phones As InsCollection(Of Phone)

#End Region

#Region "Properties"

        Public Property ActionTypeId() As Enums.Configuration.ActionType Implements Interfaces.IPortalConfigurationObject.ActionTypeId
            Get
                Return Me.m_ActionTypeId
            End Get
            Set(ByVal Value As Enums.Configuration.ActionType)
                MyBase.SetFieldValue(Of Enums.Configuration.ActionType)(Me.m_ActionTypeId, Value, "ActionTypeId", True)
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(ByVal Value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(Me.m_Active, Value, "Active", True)
            End Set
        End Property

        ''' <summary>
        ''' Wraps the base class's children and adds one entry named Phones, whose getter and setter
        ''' delegates read and replace a contact's Phones property. The result is cached in
        ''' m_Children, so the registration runs once per instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If (Me.m_Children Is Nothing) Then
                    Me.m_Children = New Children(Of Contact)(MyBase.Children)
                    Me.m_Children.Add(Of InsCollection(Of Phone))("Phones", Function(x As Contact) x.Phones, Sub(x As Contact, y As InsCollection(Of Phone))
                                                                                                                  x.Phones = y
                                                                                                              End Sub)
                    End If
                    Return Me.m_Children
            End Get
        End Property

        Public Property ContactDepartmentId() As Integer
            Get
                Return Me.m_ContactDepartmentId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_ContactDepartmentId, Value, "ContactDepartmentId", True)
            End Set
        End Property

        Public Property ContactId() As IdValue
            Get
                Return Me.m_ContactId
            End Get
            Set(ByVal Value As IdValue)
                MyBase.SetFieldValue(Of IdValue)(Me.m_ContactId, Value, "ContactId", True)
            End Set
        End Property

        ''' <summary>
        ''' Joins first and last name with a space only when both have a SafeLength above zero. With
        ''' only a first name it returns that name, and in every other case, including a last name
        ''' without a first name, it returns String.Empty. Example: Ann and Lee give "Ann Lee", Ann
        ''' and "" give "Ann", "" and Lee give "".
        ''' </summary>
        Public ReadOnly Property DisplayName() As String
            Get
                If (Me.FirstName.SafeLength > 0 AndAlso Me.LastName.SafeLength > 0) Then
                    Return String.Format("{0} {1}", Me.FirstName, Me.LastName)
                Else
                    If (Me.FirstName.SafeLength > 0) Then
                        Return Me.FirstName
                    End If
                End If
                Return String.Empty
            End Get
        End Property

        Public Property EmailAddress() As String
            Get
                Return Me.m_EmailAddress
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_EmailAddress, Value, "EmailAddress", True)
            End Set
        End Property

        Public Property FirstName() As String
            Get
                Return Me.m_FirstName
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_FirstName, Value, "FirstName", True)
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return Me.m_LastName
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_LastName, Value, "LastName", True)
            End Set
        End Property

        Public Property Phones() As InsCollection(Of Phone)
            Get
                Return Me.m_Phones
            End Get
            Set(ByVal Value As InsCollection(Of Phone))
                MyBase.SetFieldValue(Of InsCollection(Of Phone))(Me.m_Phones, Value, "Phones", True)
            End Set
        End Property

        Public Property Title() As String
            Get
                Return Me.m_Title
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_Title, Value, "Title", True)
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_TableOrder, Value, "TableOrder", True)
            End Set
        End Property

        Public Property RouteId() As Integer
            Get
                Return Me.m_RouteId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_RouteId, Value, "RouteId", True)
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        #End Region

#Region "Functions"

        ''' <summary>
        ''' FillKeepDeepMemoryLocation fills the new instance from this one, and ContactId is then
        ''' replaced with a new IdValue so the copy no longer holds this contact's key. The order
        ''' matters: filling after the reset would copy the key back.
        ''' </summary>
        Public Function Clone() As Contact
            Dim value As New Contact()
            value.FillKeepDeepMemoryLocation(Me, False)
            value.ContactId = New IdValue()
            Return value
        End Function

        Public Overrides Function ToString() As String
            ' The suffix is "(new)" when IsNew, otherwise "(changed)" when IsChanged, otherwise
            ' Nothing, which String.Format writes as nothing. For example, "Ann Lee
            ' (ContactDepartmentId: 4 Id: 12)(changed)", where the Id part is however IdValue
            ' formats itself.
            Return String.Format("{0} (ContactDepartmentId: {1} Id: {2}){3}", Me.DisplayName, Me.ContactDepartmentId, Me.ContactId, If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
        End Function

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Runs just before serialization and turns blank or whitespace-only strings into Nothing,
        ''' so EmitDefaultValue:=False leaves those members out of the output. It changes the live
        ''' object and writes the fields directly, bypassing SetFieldValue.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_EmailAddress) Then
                m_EmailAddress = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FirstName) Then
                m_FirstName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastName) Then
                m_LastName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Title) Then
                m_Title = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Sets each text field that the previous callback nulled back to String.Empty. A value
        ''' that was whitespace-only, such as three spaces, comes back as String.Empty rather than
        ''' its original text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_EmailAddress Is Nothing Then
                m_EmailAddress = String.Empty
            End If
            If m_FirstName Is Nothing Then
                m_FirstName = String.Empty
            End If
            If m_LastName Is Nothing Then
                m_LastName = String.Empty
            End If
            If m_Title Is Nothing Then
                m_Title = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members missing from the incoming data leave their fields as Nothing, and this replaces
        ''' each one with String.Empty so callers get empty text instead.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_EmailAddress Is Nothing Then
                m_EmailAddress = String.Empty
            End If
            If m_FirstName Is Nothing Then
                m_FirstName = String.Empty
            End If
            If m_LastName Is Nothing Then
                m_LastName = String.Empty
            End If
            If m_Title Is Nothing Then
                m_Title = String.Empty
            End If
        End Sub

        #End Region

    End Class
End Namespace
