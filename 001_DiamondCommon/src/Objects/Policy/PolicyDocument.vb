' Holds one document row of a policy image: its number, a code id, and whether the document is
' required and whether it has been received. Columns map through DataField and the data contract
' through DataMember. Each setter passes the change to SetFieldValue with the property name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PolicyDocument", "", New String() {"policy_id", "policyimage_num", "policydocument_num"})>
    <DataFieldMissing("added_date")>
    Public Class PolicyDocument
        Inherits InsPolicyDetailTableObject

#Region "Private Member Declarations"

        <DataField("policydocument_num")>
        <DataMember(Name:="PolicyDocumentNum", EmitDefaultValue:=False)>
        Protected m_PolicyDocumentNum As IdValue

        ''' <summary>
        ''' False is the default for Boolean, so with EmitDefaultValue:=False a False flag is
        ''' omitted from output and reads back as False.
        ''' </summary>
        <DataField("policydocument_received")>
        <DataMember(Name:="DocumentReceived", EmitDefaultValue:=False)>
        Protected m_DocumentReceived As Boolean

        <DataField("policydocument_required")>
        <DataMember(Name:="DocumentRequired", EmitDefaultValue:=False)>
        Protected m_DocumentRequired As Boolean

        <DataField("policydocumentcode_id")>
        <DataMember(Name:="PolicyDocumentCodeId", EmitDefaultValue:=False)>
        Protected m_PolicyDocumentCodeId As Integer

#End Region

        ''' <summary>
        ''' The getter creates an empty IdValue on first read, so PolicyDocumentNum never returns
        ''' Nothing even before a number is assigned.
        ''' </summary>
        Public Property PolicyDocumentNum As IdValue
            Get
                If m_PolicyDocumentNum Is Nothing Then
                    m_PolicyDocumentNum = New IdValue()
                End If
                Return m_PolicyDocumentNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Me.m_PolicyDocumentNum, value, "PolicyDocumentNum", True)
            End Set
        End Property

        Public Property DocumentReceived As Boolean
            Get
                Return Me.m_DocumentReceived
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_DocumentReceived, value, "DocumentReceived", True)
            End Set
        End Property

        Public Property DocumentRequired As Boolean
            Get
                Return Me.m_DocumentRequired
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_DocumentRequired, value, "DocumentRequired", True)
            End Set
        End Property

        Public Property PolicyDocumentCodeId As Integer
            Get
                Return m_PolicyDocumentCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyDocumentCodeId, value, "PolicyDocumentCodeId", True)
            End Set
        End Property

    End Class
End Namespace
