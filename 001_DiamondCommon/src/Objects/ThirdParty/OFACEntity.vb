' Maps one row of the table named by DataTable to an object derived from Entity. The row holds its
' id, claim and policy numbers, name, address and claim-payee ids, and a check number. Each field
' is bound to a column by DataField and to a serialized member by DataMember, and every setter
' routes through SetFieldValue with True. The class has no serialization callbacks and no field
' initializers, so unset strings stay Nothing and, with EmitDefaultValue:=False, are left out of
' serialized output.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    
    ''' <summary>
    ''' Represents the OFACEntity Table.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="OFACEntity", _
                  Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "OFACEntity", "ofacentity_id", "ofacentity_id")>
    Public Class OFACEntity
        Inherits Entity

#Region "Member Variables"

        ''' <summary>
        ''' Not created on demand, unlike the id fields in the transmission classes. It remains
        ''' Nothing until set or loaded.
        ''' </summary>
        <DataField("ofacentity_id")> _
        <DataMember(Name:="OFACEntityId", EmitDefaultValue:=False)> _
        Protected m_OFACEntityId As IdValue

        ''' <summary>
        ''' This string and the two other string fields have no initializer and no callbacks. Their
        ''' getters can return Nothing, so callers must check before using string members.
        ''' </summary>
        <DataField("claim_number")> _
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String

        <DataField("policy_number")> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' The three Integer id fields default to 0. A 0 is omitted on writing and reads back as 0.
        ''' </summary>
        <DataField("name_id")> _
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer

        <DataField("address_id")> _
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Integer

        <DataField("claimpayee_id")> _
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Integer

        <DataField("check_number")> _
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
        Protected m_CheckNumber As String

#End Region

#Region "Public Properties"

        Public Property OFACEntityId() As IdValue
            Get
                ' Returns the field as is, so a new instance yields Nothing rather than an empty
                ' IdValue.
                Return m_OFACEntityId
            End Get
            Set(ByVal Value As IdValue)
                ' Assigning Nothing here is passed straight to SetFieldValue. This class itself
                ' adds no check.
                Me.SetFieldValue(m_OFACEntityId, Value, "OFACEntityId", True)
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property CheckNumber() As String
            Get
                Return m_CheckNumber
            End Get
            Set(ByVal value As String)
                ' Passes the property's own name and True, following every other setter in this
                ' class.
                Me.SetFieldValue(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
