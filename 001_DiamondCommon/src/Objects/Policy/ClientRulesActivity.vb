' Maps one row of the ClientRulesActivity table, keyed by clientrulesactivity_id, that links a
' client, a policy image and a transaction type to a client-rules status. Each setter passes its
' value and NameOf the property to the inherited SetFieldValue, and the getter creates only the
' IdValue key lazily.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' Every member sets EmitDefaultValue False, so zero ids and numbers are left out when
    ''' serialized. For example, a record with PolicyId 0 writes no PolicyId element and reads back
    ''' as 0.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ClientRulesActivity", "clientrulesactivity_id", {"clientrulesactivity_id"})>
    Public Class ClientRulesActivity
        Inherits InsObject

#Region "Private Data Members"

        ''' <summary>
        ''' clientrulesactivity_id NUMBER(5, 0)
        ''' </summary>
        <DataField("clientrulesactivity_id")>
        <DataMember(Name:="ClientRulesActivityId", EmitDefaultValue:=False)>
        Protected m_ClientRulesActivityId As IdValue

        ''' <summary>
        ''' client_id NUMBER(5, 0)
        ''' </summary>
        <DataField("client_id")>
        <DataMember(Name:="ClientID", EmitDefaultValue:=False)>
        Private m_ClientID As Integer

        ''' <summary>
        ''' policy_id NUMBER(5, 0)
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' policyimage_num NUMBER(5, 0)
        ''' </summary>
        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)>
        Private m_PolicyImageNumber As Integer

        ''' <summary>
        ''' transtype_id NUMBER(5, 0)
        ''' </summary>
        <DataField("transtype_id")>
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
        Protected m_TransTypeId As Integer

        ''' <summary>
        ''' clientrulesstatus_id NUMBER(3, 0)
        ''' </summary>
        <DataField("clientrulesstatus_id")>
        <DataMember(Name:="ClientRulesStatusId", EmitDefaultValue:=False)>
        Protected m_ClientRulesStatusId As Byte

#End Region

#Region "Constructors"

        ''' <summary>
        ''' An explicit parameterless constructor with an empty body, so fields start at their type
        ''' defaults and the key IdValue stays Nothing until ClientRulesActivityId is first read.
        ''' </summary>
        Public Sub New()

        End Sub
#End Region

#Region "Public Properties"

        Public Property ClientRulesActivityId() As IdValue
            Get
                ' Lazy creation assigns the field directly, so reading the key never passes
                ' through SetFieldValue.
                If Me.m_ClientRulesActivityId Is Nothing Then
                    Me.m_ClientRulesActivityId = New IdValue()
                End If
                Return Me.m_ClientRulesActivityId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_ClientRulesActivityId, value, NameOf(ClientRulesActivityId), True)
            End Set
        End Property

        ''' <summary>
        ''' m_ClientID and m_PolicyImageNumber are Private while the other fields are Protected. A
        ''' derived class can therefore change these two only through their properties, and so only
        ''' through SetFieldValue.
        ''' </summary>
        Public Property ClientID() As Integer
            Get
                Return Me.m_ClientID
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClientID, value, NameOf(ClientID), True)
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, NameOf(PolicyId), True)
            End Set
        End Property

        ''' <summary>
        ''' The serialized name here is PolicyImageNumber, not the PolicyImageNum that ApprovalRule
        ''' uses for the same policyimage_num column, so the two types do not share that element
        ''' name.
        ''' </summary>
        Public Property PolicyImageNumber() As Integer
            Get
                Return Me.m_PolicyImageNumber
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_PolicyImageNumber, value, NameOf(PolicyImageNumber), True)
            End Set
        End Property

        Public Property TransTypeId() As Integer
            Get
                Return Me.m_TransTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TransTypeId, value, NameOf(TransTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' A Byte holds 0 through 255, so a status id must fit in that range before it is assigned.
        ''' </summary>
        Public Property ClientRulesStatusId() As Byte
            Get
                Return Me.m_ClientRulesStatusId
            End Get
            Set(value As Byte)
                Me.SetFieldValue(Of Byte)(Me.m_ClientRulesStatusId, value, NameOf(ClientRulesStatusId), True)
            End Set
        End Property

#End Region
    End Class

End Namespace
