' Defines the data-contract object for a claim fire-department record built on ClaimEntity. Its
' attributes name the ClaimFireDept table and four link tables. The class itself adds an IdValue
' key, a payee id and an Enabled flag, each set through the inherited SetFieldValue2.
Imports System.Runtime.Serialization

Namespace Objects.Claims.PoliceFire

    ''' <summary>
    ''' Claim Fire Department
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimFireDepartment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimFireDept", "claimfiredept_id", "claimfiredept_id")>
    <Attributes.Entity("ClaimFireDeptNameLink", "ClaimFireDeptAddressLink", "ClaimFireDeptPhoneLink", "ClaimFireDeptEmailLink", True, False, False, False, False)>
    Public Class ClaimFireDept
        Inherits ClaimEntity

#Region " Class Member Declarations "

        <DataMember(Name:="ClaimFireDeptId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimfiredept_id")>
        Protected m_ClaimFireDeptId As IdValue

        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        <Attributes.DataField("claimpayee_id")>
        Protected m_ClaimPayeeId As Integer

        ''' <summary>
        ''' False is omitted on serialization and reads back as False. A receiver cannot tell a
        ''' disabled record from one where Enabled was not sent.
        ''' </summary>
        <DataMember(Name:="Enabled", EmitDefaultValue:=False)>
        <Attributes.DataField("enabled")>
        Protected m_Enabled As Boolean

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' ClaimFireDeptId
        ''' </summary>
        Public Property ClaimFireDeptId() As IdValue
            Get
                ' Created on first read so the getter never returns Nothing. A Nothing id is
                ' otherwise left out of serialized data by EmitDefaultValue:=False.
                If m_ClaimFireDeptId Is Nothing Then
                    m_ClaimFireDeptId = New IdValue
                End If
                Return m_ClaimFireDeptId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue2(m_ClaimFireDeptId, Value)
            End Set
        End Property

        ''' <summary>
        ''' ClaimPayeeId
        ''' </summary>
        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(m_ClaimPayeeId, Value)
            End Set
        End Property

        ''' <summary>
        ''' Enabled
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue2(m_Enabled, Value)
            End Set
        End Property

#End Region

    End Class

End Namespace
