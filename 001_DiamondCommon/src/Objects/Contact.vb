' The Contact entity holds its own id, the owning client's id and a detail status code, and names
' its link tables in the Entity attribute. Both id getters create and keep an empty IdValue on
' first read, and every setter passes the value and property name to the inherited SetFieldValue.
#Region " Option Statements "

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region " Imports "

Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Binding

#End Region

Namespace Objects

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Definition("Contact object")> _
    <KnownType(GetType(Enums.StatusCode))> _
    <DataLoader("Connection_Company", "Contact")> _
    <DataTable("connection_company", "Contact", "contact_id", New String() {"contact_id"})> _
    <Entity("contactnamelink", "contactaddresslink", "contactphonelink", "contactemaillink", True, False, True, True, False)> _
    Public Class Contact

        Inherits Entity

#Region " Public Properties "

        <DataField("contact_id")> _
        <DataMember(Name:="ContactId", EmitDefaultValue:=False)> _
        Protected m_ContactId As IdValue
        Public Overridable Overloads Property ContactId() As IdValue
            Get
                ' This getter never returns Nothing. An empty IdValue is created and kept on first
                ' read, and ClientId below works the same way.
                If m_ContactId Is Nothing Then m_ContactId = New IdValue
                Return m_ContactId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ContactId, Value, "ContactId", True)
            End Set
        End Property

        ''' <summary>
        ''' This field has only a DataMember, with no DataField column, unlike ContactId and
        ''' DetailStatusCode. It travels with serialized contacts but is not part of this type's
        ''' column mapping.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As IdValue
        Public Overridable Overloads Property ClientId() As IdValue
            Get
                If m_ClientId Is Nothing Then m_ClientId = New IdValue
                Return m_ClientId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ClientId, Value, "ClientId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is a plain Integer. Because EmitDefaultValue is False, a status code of 0 is left
        ''' out of the serialized output.
        ''' </summary>
        <DataField("detailstatuscode_id")> _
        <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> _
        Protected m_DetailStatusCode As Integer
        Public Overridable Overloads Property DetailStatusCode() As Integer
            Get
                Return m_DetailStatusCode
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DetailStatusCode, Value, "DetailStatusCode", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
