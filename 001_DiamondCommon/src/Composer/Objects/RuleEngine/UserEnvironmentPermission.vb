' Records which operations one user may perform in one environment for a customer: three ids plus
' seven Boolean flags for import, export, add, change, delete, view and admin, each behind a plain
' get/set property. Each flag is stored independently; nothing here makes IsAdmin imply the others
' or ties CanChange to CanView, so any combination can be set. Every member disables
' EmitDefaultValue, so 0 ids and False flags are omitted when serialized. Because the type has no
' strings, it needs no serialization callbacks.
Imports System

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Composer.Objects.RuleEngine

#Region "UserEnvironmentPermission"

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class UserEnvironmentPermission

        Inherits InsObject

#Region " Public Members "
        ''' <summary>
        ''' CustomerId is Int16 (range -32768 to 32767) while the two ids after it are Int32, so a
        ''' CustomerId value from a wider type must be narrowed before assignment.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False), DataField("customer_id")>
        Protected m_CustomerId As Int16

        ''' <summary>
        ''' No check ties EnvironmentId or UserId to existing records; an id of 0 is omitted from
        ''' output and reads back as 0.
        ''' </summary>
        <DataMember(Name:="EnvironmentId", EmitDefaultValue:=False), DataField("environment_id")>
        Protected m_EnvironmentId As Int32

        <DataMember(Name:="UserId", EmitDefaultValue:=False), DataField("user_id")>
        Protected m_UserId As Int32

        ''' <summary>
        ''' A flag left False is not written, and a missing element reads back as False, so an
        ''' omitted flag and a denied one look the same after a round trip; only True flags appear
        ''' in output. For example, a user with only CanView True serializes the non-zero ids plus a
        ''' single CanView element.
        ''' </summary>
        <DataMember(Name:="CanImport", EmitDefaultValue:=False), DataField("canimport")>
        Protected m_CanImport As Boolean

        <DataMember(Name:="CanExport", EmitDefaultValue:=False), DataField("canexport")>
        Protected m_CanExport As Boolean

        <DataMember(Name:="CanAdd", EmitDefaultValue:=False), DataField("canadd")>
        Protected m_CanAdd As Boolean

        <DataMember(Name:="CanChange", EmitDefaultValue:=False), DataField("canchange")>
        Protected m_CanChange As Boolean

        <DataMember(Name:="CanDelete", EmitDefaultValue:=False), DataField("candelete")>
        Protected m_CanDelete As Boolean

        <DataMember(Name:="CanView", EmitDefaultValue:=False), DataField("canview")>
        Protected m_CanView As Boolean

        ''' <summary>
        ''' IsAdmin is just another independent Boolean; setting it to True leaves the six Can flags
        ''' unchanged.
        ''' </summary>
        <DataMember(Name:="IsAdmin", EmitDefaultValue:=False), DataField("isadmin")>
        Protected m_IsAdmin As Boolean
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

        Public Property EnvironmentId() As Int32
            Get
                Return Me.m_EnvironmentId
            End Get
            Set(ByVal Value As Int32)
                Me.m_EnvironmentId = Value
            End Set
        End Property

        Public Property UserId() As Int32
            Get
                Return Me.m_UserId
            End Get
            Set(ByVal Value As Int32)
                Me.m_UserId = Value
            End Set
        End Property

        Public Property CanImport() As Boolean
            Get
                Return Me.m_CanImport
            End Get
            Set(ByVal Value As Boolean)
                Me.m_CanImport = Value
            End Set
        End Property

        Public Property CanExport() As Boolean
            Get
                Return Me.m_CanExport
            End Get
            Set(ByVal Value As Boolean)
                Me.m_CanExport = Value
            End Set
        End Property

        Public Property CanAdd() As Boolean
            Get
                Return Me.m_CanAdd
            End Get
            Set(ByVal Value As Boolean)
                Me.m_CanAdd = Value
            End Set
        End Property

        Public Property CanChange() As Boolean
            Get
                Return Me.m_CanChange
            End Get
            Set(ByVal Value As Boolean)
                Me.m_CanChange = Value
            End Set
        End Property

        Public Property CanDelete() As Boolean
            Get
                Return Me.m_CanDelete
            End Get
            Set(ByVal Value As Boolean)
                Me.m_CanDelete = Value
            End Set
        End Property

        Public Property CanView() As Boolean
            Get
                Return Me.m_CanView
            End Get
            Set(ByVal Value As Boolean)
                Me.m_CanView = Value
            End Set
        End Property

        Public Property IsAdmin() As Boolean
            Get
                Return Me.m_IsAdmin
            End Get
            Set(ByVal Value As Boolean)
                Me.m_IsAdmin = Value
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
