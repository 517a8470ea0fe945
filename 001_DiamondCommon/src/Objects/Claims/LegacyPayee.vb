' Holds one claim payee's settings as a serializable data object: a nested entity for the payee's
' person data, Boolean flags, enum-typed ids, and four dates. Each value sits in a protected data
' member field behind a public property. Fields at their type default (False, 0, Date.MinValue,
' Nothing, or an enum's 0 member) are left out of data contract output. Only PersonData adds
' behaviour, creating an empty entity the first time it is read while unset; every other property
' passes its field straight through.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims

    <Serializable(), DataContract(Name:="LegacyPayee", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LegacyPayee
        ''' <summary>
        ''' PersonData is the only field here that can be Nothing, and while it is Nothing the
        ''' serializer omits it.
        ''' </summary>
        <DataMember(Name:="PersonData", EmitDefaultValue:=False)>
        Protected m_PersonData As LegacyEntity

        <DataMember(Name:="BulkPay", EmitDefaultValue:=False)>
        Protected m_BulkPay As Boolean

        ''' <summary>
        ''' Vendor and ReportableId use the YesNo enum, while BulkPay, Unreconcile and the other
        ''' flags use Boolean. The YesNo member with value 0 counts as the default and is omitted.
        ''' </summary>
        <DataMember(Name:="Vendor", EmitDefaultValue:=False)>
        Protected m_Vendor As Enums.YesNo

        <DataMember(Name:="ClaimPayeeTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeTypeId As ClaimPayeeType

        ''' <summary>
        ''' ClaimPayeeBusinessTypeId is a bare Integer while the other type ids are enums, so any
        ''' value is accepted for it.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeBusinessTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeBusinessTypeId As Integer

        <DataMember(Name:="Unreconcile", EmitDefaultValue:=False)>
        Protected m_Unreconcile As Boolean

        <DataMember(Name:="ClaimPayeeSubTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeSubTypeId As ClaimPayeeSubType

        <DataMember(Name:="ReportableId", EmitDefaultValue:=False)>
        Protected m_ReportableId As Enums.YesNo

        <DataMember(Name:="ClaimPayeeStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeStatusId As ClaimPayeeStatus

        <DataMember(Name:="VendorConfirmation", EmitDefaultValue:=False)>
        Protected m_VendorConfirmation As Boolean

        ''' <summary>
        ''' The four W9 and B notice dates use Date.MinValue to mean "not set", which is also the
        ''' value left out of the payload. This class never compares sent and received dates.
        ''' </summary>
        <DataMember(Name:="W9DateReceived", EmitDefaultValue:=False)>
        Protected m_W9DateReceived As Date

        <DataMember(Name:="W9DateSent", EmitDefaultValue:=False)>
        Protected m_W9DateSent As Date

        <DataMember(Name:="BNoticeDateReceived", EmitDefaultValue:=False)>
        Protected m_BNoticeDateReceived As Date

        <DataMember(Name:="BNoticeDateSent", EmitDefaultValue:=False)>
        Protected m_BNoticeDateSent As Date

        ''' <summary>
        ''' BNoticeBlockPayments and BNoticeBlockPaymentsOverride are two independent flags. Nothing
        ''' in this class combines them or blocks a payment, so any rule between them lives in
        ''' calling code.
        ''' </summary>
        <DataMember(Name:="BNoticeBlockPayments", EmitDefaultValue:=False)>
        Protected m_BNoticeBlockPayments As Boolean

        <DataMember(Name:="BNoticeBlockPaymentsOverride", EmitDefaultValue:=False)>
        Protected m_BNoticeBlockPaymentsOverride As Boolean

        ''' <summary>
        ''' LockForOFAC is only stored and transferred here; the class takes no action on it.
        ''' </summary>
        <DataMember(Name:="LockForOFAC", EmitDefaultValue:=False)>
        Protected m_LockForOFAC As Boolean

        Public Property PersonData() As LegacyEntity
            Get
                ' Reading PersonData never returns Nothing, because the first read of an unset
                ' field creates and stores an empty LegacyEntity. A payee deserialized without
                ' person data, then read and serialized again, therefore carries an entity
                ' element. Code that must know whether person data arrived should check the
                ' protected field before reading the property.
                If m_PersonData Is Nothing Then m_PersonData = New LegacyEntity
                Return m_PersonData
            End Get
            Set(ByVal value As LegacyEntity)
                ' Assigning Nothing is allowed and only means the next read creates a fresh empty
                ' entity.
                m_PersonData = value
            End Set
        End Property

        Public Property BulkPay() As Boolean
            Get
                Return m_BulkPay
            End Get
            Set(ByVal value As Boolean)
                m_BulkPay = value
            End Set
        End Property

        Public Property Vendor() As Enums.YesNo
            Get
                Return m_Vendor
            End Get
            Set(ByVal value As Enums.YesNo)
                m_Vendor = value
            End Set
        End Property

        Public Property ClaimPayeeTypeId() As ClaimPayeeType
            Get
                Return m_ClaimPayeeTypeId
            End Get
            Set(ByVal value As ClaimPayeeType)
                m_ClaimPayeeTypeId = value
            End Set
        End Property

        Public Property ClaimPayeeBusinessTypeId() As Integer
            Get
                Return m_ClaimPayeeBusinessTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPayeeBusinessTypeId = value
            End Set
        End Property

        Public Property Unreconcile() As Boolean
            Get
                Return m_Unreconcile
            End Get
            Set(ByVal value As Boolean)
                m_Unreconcile = value
            End Set
        End Property

        Public Property ClaimPayeeSubTypeId() As ClaimPayeeSubType
            Get
                Return m_ClaimPayeeSubTypeId
            End Get
            Set(ByVal value As ClaimPayeeSubType)
                m_ClaimPayeeSubTypeId = value
            End Set
        End Property

        Public Property ReportableId() As Enums.YesNo
            Get
                Return m_ReportableId
            End Get
            Set(ByVal value As Enums.YesNo)
                m_ReportableId = value
            End Set
        End Property
        Public Property ClaimPayeeStatusId() As ClaimPayeeStatus
            Get
                Return m_ClaimPayeeStatusId
            End Get
            Set(ByVal value As ClaimPayeeStatus)
                m_ClaimPayeeStatusId = value
            End Set
        End Property

        Public Property VendorConfirmation() As Boolean
            Get
                Return m_VendorConfirmation
            End Get
            Set(ByVal value As Boolean)
                m_VendorConfirmation = value
            End Set
        End Property

        Public Property W9DateReceived() As Date
            Get
                Return m_W9DateReceived
            End Get
            Set(ByVal value As Date)
                m_W9DateReceived = value
            End Set
        End Property

        Public Property W9DateSent() As Date
            Get
                Return m_W9DateSent
            End Get
            Set(ByVal value As Date)
                m_W9DateSent = value
            End Set
        End Property

        Public Property BNoticeDateReceived() As Date
            Get
                Return m_BNoticeDateReceived
            End Get
            Set(ByVal value As Date)
                m_BNoticeDateReceived = value
            End Set
        End Property

        Public Property BNoticeDateSent() As Date
            Get
                Return m_BNoticeDateSent
            End Get
            Set(ByVal value As Date)
                m_BNoticeDateSent = value
            End Set
        End Property

        Public Property BNoticeBlockPayments() As Boolean
            Get
                Return m_BNoticeBlockPayments
            End Get
            Set(ByVal value As Boolean)
                m_BNoticeBlockPayments = value
            End Set
        End Property

        Public Property BNoticeBlockPaymentsOverride() As Boolean
            Get
                Return m_BNoticeBlockPaymentsOverride
            End Get
            Set(ByVal value As Boolean)
                m_BNoticeBlockPaymentsOverride = value
            End Set
        End Property
        Public Property LockForOFAC() As Boolean
            Get
                Return m_LockForOFAC
            End Get
            Set(ByVal value As Boolean)
                m_LockForOFAC = value
            End Set
        End Property
    End Class
End Namespace
