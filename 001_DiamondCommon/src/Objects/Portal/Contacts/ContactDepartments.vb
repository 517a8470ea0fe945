' Represents one contact department row from the WebContactDepartment table, using the same
' pattern as Contact. Column-backed fields carry DataField and DataMember attributes, setters
' route through the base SetFieldValue, and Clone copies the object before issuing a new key.
' Besides its columns, a department carries two contract-only collections, Contacts and Phones,
' and only Phones is registered as a named child in the lazily built Children property. The
' serialization callbacks apply the blank-to-Nothing and back-to-String.Empty handling to
' Description alone.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Portal.Contacts
    <Serializable(), _
CLSCompliant(True), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Contacts/"), _
DataTable("Connection_Diamond", "WebContactDepartment", "webcontactdepartment_id", New String() {"webcontactdepartment_id"}), _
DataFieldMissing("added_date"), _
KnownType(GetType([Phone]))> _
Partial Public Class ContactDepartment
        Inherits InsTableObject
        Implements Interfaces.IPortalConfigurationObject

#Region "Constructor"

        Public Sub New()
        End Sub

#End Region

#Region "Fields"

        ''' <summary>
        ''' Has a DataMember but no DataField, so it has no column in this table's mapping.
        ''' </summary>
        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)> _
        Protected m_ActionTypeId As Enums.Configuration.ActionType

        <DataMember(Name:="Active", EmitDefaultValue:=False), _
        DataField("active")> _
        Protected m_Active As Boolean

        ''' <summary>
        ''' Created on the first read of Children and never serialized, so it is rebuilt after
        ''' deserialization.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of ContactDepartment)

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False), _
        DataField("company_id")> _
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' The department's own key, held as an IdValue; Contact refers to it through its Integer
        ''' ContactDepartmentId.
        ''' </summary>
        <DataMember(Name:="ContactDepartmentId", EmitDefaultValue:=False), _
        DataField("webcontactdepartment_id")> _
        Protected m_ContactDepartmentId As IdValue

        <DataMember(Name:="Description", EmitDefaultValue:=False), _
        DataField("dscr")> _
        Protected m_Description As String

        <DataMember(Name:="TableOrder", EmitDefaultValue:=False), _
        DataField("tableorder")> _
        Protected m_TableOrder As Integer

        ''' <summary>
        ''' Mapped to site_id, as in Contact.
        ''' </summary>
        <DataMember(Name:="RouteId", EmitDefaultValue:=False), _
        DataField("site_id")> _
        Protected m_RouteId As Integer

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False), _
        DataField("agency_id")> _
        Protected m_AgencyId As Integer
        ''' <summary>
        ''' A contract member without a DataField, so it is not part of the table mapping; it is
        ''' also not registered in Children.
        ''' </summary>
        <DataMember(Name:="Contacts", EmitDefaultValue:=False)>
        Private m_Contacts As InsCollection(Of Contact)
        ''' <summary>
        ''' Contract-only like Contacts, but it is the one collection that Children exposes.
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
        ''' Uses the same lazy, once-per-instance registration as Contact, except that the Phones
        ''' getter passes the collection through ToInsCollection before returning it, while the
        ''' setter assigns the given collection unchanged.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If (Me.m_Children Is Nothing) Then
                    Me.m_Children = New Children(Of ContactDepartment)(MyBase.Children)
                    Me.m_Children.Add(Of InsCollection(Of Phone))("Phones", Function(x As ContactDepartment) x.Phones.ToInsCollection(), Sub(x As ContactDepartment, y As InsCollection(Of Phone))
                                                                                                                                                       x.Phones = y
                                                                                                                                                   End Sub)
                    End If
                    Return Me.m_Children
            End Get
        End Property

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_CompanyId, Value, "CompanyId", True)
            End Set
        End Property

        Public Property ContactDepartmentId() As IdValue
            Get
                Return Me.m_ContactDepartmentId
            End Get
            Set(ByVal Value As IdValue)
                MyBase.SetFieldValue(Of IdValue)(Me.m_ContactDepartmentId, Value, "ContactDepartmentId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_Description, Value, "Description", True)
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

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_TableOrder, Value, "TableOrder", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter goes through SetFieldValue like the others, but this collection is reachable
        ''' only through this property and not through Children.
        ''' </summary>
        Public Property Contacts() As InsCollection(Of Contact)
            Get
                Return Me.m_Contacts
            End Get
            Set(ByVal Value As InsCollection(Of Contact))
                MyBase.SetFieldValue(Of InsCollection(Of Contact))(Me.m_Contacts, Value, "Contacts", True)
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
        ''' Fills first and then replaces ContactDepartmentId with a new IdValue. Whatever contacts
        ''' and phones FillKeepDeepMemoryLocation brings along keep their own keys, since nothing
        ''' here resets them.
        ''' </summary>
        Public Function Clone() As ContactDepartment
            Dim value As New ContactDepartment()
            value.FillKeepDeepMemoryLocation(Me, False)
            value.ContactDepartmentId = New IdValue()
            Return value
        End Function

        Public Overrides Function ToString() As String
            ' For example, "Claims (CompanyId: 3 Id: 7)(new)"; the suffix logic matches
            ' Contact.ToString.
            Return String.Format("{0} (CompanyId: {1} Id: {2}){3}", Me.Description, Me.CompanyId, Me.ContactDepartmentId, If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
        End Function

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Sets a blank Description to Nothing so EmitDefaultValue:=False omits it, writing the
        ''' field directly rather than through SetFieldValue.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Sets a nulled Description back to String.Empty once writing ends; whitespace-only text
        ''' is not restored.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A missing Description member leaves the field as Nothing, and it becomes String.Empty
        ''' here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
