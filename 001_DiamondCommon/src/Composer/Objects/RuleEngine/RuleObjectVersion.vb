' Records one version of a rule object, keyed by customer, company, state and LobId values, with
' effective and expiration dates, the RuleObjectId it belongs to and an AddItem flag, all through
' plain get/set properties with no validation. Every member disables EmitDefaultValue, so zero
' ids, False and the default Date are omitted when serialized and read back as those same
' defaults. Unlike the string-bearing classes beside it, it has no serialization callbacks because
' it has no string members to normalize.
Imports System

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Composer.Objects.RuleEngine

#Region "RuleObjectVersion"

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RuleObjectVersion

        Inherits InsObject

#Region " Public Members "
        ''' <summary>
        ''' CustomerId is Int16, so it holds only -32768 to 32767; narrowing an Int32 variable
        ''' holding 40000 with CShort throws OverflowException before the setter is reached.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False), DataField("customer_id")>
        Protected m_CustomerId As Int16

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False), DataField("company_id")>
        Protected m_CompanyId As Int32

        <DataMember(Name:="StateId", EmitDefaultValue:=False), DataField("state_id")>
        Protected m_StateId As Int32

        <DataMember(Name:="LobId", EmitDefaultValue:=False), DataField("lob_id")>
        Protected m_LobId As Int32

        ''' <summary>
        ''' Nothing here requires EffectiveDate to fall before ExpirationDate; a Date left at its
        ''' default is not written and reads back as that default.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False), DataField("eff_date")>
        Protected m_EffectiveDate As Date

        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False), DataField("exp_date")>
        Protected m_ExpirationDate As Date

        <DataMember(Name:="RuleObjectId", EmitDefaultValue:=False), DataField("ruleobject_id")>
        Protected m_RuleObjectId As Int32

        ''' <summary>
        ''' False is the default, so a False AddItem is not written and an absent element reads back
        ''' as False; the two cannot be told apart in the output.
        ''' </summary>
        <DataMember(Name:="AddItem", EmitDefaultValue:=False), DataField("add_item")>
        Protected m_AddItem As Boolean
#End Region

#Region " Public Properties "

        Public Property CustomerId() As Int16
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal Value As Int16)
                Me.m_CustomerId = Value
            End Set
        End Property

        Public Property CompanyId() As Int32
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Int32)
                Me.m_CompanyId = Value
            End Set
        End Property

        Public Property StateId() As Int32
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal Value As Int32)
                Me.m_StateId = Value
            End Set
        End Property

        Public Property LobId() As Int32
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal Value As Int32)
                Me.m_LobId = Value
            End Set
        End Property

        Public Property EffectiveDate() As Date
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal Value As Date)
                Me.m_EffectiveDate = Value
            End Set
        End Property

        Public Property ExpirationDate() As Date
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(ByVal Value As Date)
                Me.m_ExpirationDate = Value
            End Set
        End Property

        Public Property RuleObjectId() As Int32
            Get
                Return Me.m_RuleObjectId
            End Get
            Set(ByVal Value As Int32)
                Me.m_RuleObjectId = Value
            End Set
        End Property

        Public Property AddItem() As Boolean
            Get
                Return Me.m_AddItem
            End Get
            Set(ByVal Value As Boolean)
                Me.m_AddItem = Value
            End Set
        End Property

#End Region

#Region " Public Methods "
#End Region

#Region " Constructors "
#End Region

#Region " Event Handlers "
#End Region

#Region " Private Methods "
#End Region

#Region " Security Entitlements "
#End Region

#Region " DataContract EmitNullStrings "
#End Region
    End Class
#End Region

End Namespace
