' Holds one customer validation rule for a CompanyStateLobId: validation, message and screen type
' ids, a severity, the message text, and an effective and expiration date pair. It derives from
' GenericSystemObject, and the row constructors pass a DataRow to the base before
' LoadObjectSpecificFromDataRow copies nine columns into the fields. Every field is a DataContract
' member under a contract renamed SDMCustomerValidationTypeLevel.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' The Name argument sets the contract name to SDMCustomerValidationTypeLevel instead of the
    ''' class name, and clients must use that name when matching the type.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0", Name:="SDMCustomerValidationTypeLevel")>
    Public Class CustomerValidationTypeLevel
        Inherits GenericSystemObject

#Region "member variables"
        <DataMember(Name:="CustomerValidationTypeId")>
        Private m_CustomerValidationTypeId As Integer

        <DataMember(Name:="CompanyStateLobId")>
        Private m_CompanyStateLobId As Integer

        <DataMember(Name:="EffectiveDate")>
        Private m_EffectiveDate As DateTime

        <DataMember(Name:="ExpirationDate")>
        Private m_ExpirationDate As DateTime

        <DataMember(Name:="Message")>
        Private m_Message As String

        ''' <summary>
        ''' Typed as ValidationItemType rather than Integer, so the severity id is kept as that
        ''' enum, and numbers with no named member are still stored as their raw value.
        ''' </summary>
        <DataMember(Name:="ValidationSeverityTypeId")>
        Private m_ValidationSeverityTypeId As Diamond.Common.Objects.ValidationItemType

        <DataMember(Name:="ValidationMessageTypeId")>
        Private m_ValidationMessageTypeId As Integer

        <DataMember(Name:="ValidationTypeId")>
        Private m_ValidationTypeId As Integer

        <DataMember(Name:="ValidationScreenTypeId")>
        Private m_ValidationScreenTypeId As Integer
#End Region

#Region "public properties"
        Public Property CustomerValidationTypeId() As Integer
            Get
                Return m_CustomerValidationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CustomerValidationTypeId = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

        Public Property EffectiveDate() As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As DateTime)
                m_EffectiveDate = Value
            End Set
        End Property

        Public Property ExpirationDate() As DateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal Value As DateTime)
                m_ExpirationDate = Value
            End Set
        End Property

        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(ByVal value As String)
                m_Message = value
            End Set
        End Property

        Public Property ValidationSeverityTypeId() As ValidationItemType
            Get
                Return m_ValidationSeverityTypeId
            End Get
            Set(ByVal Value As ValidationItemType)
                m_ValidationSeverityTypeId = Value
            End Set
        End Property

        Public Property ValidationMessageTypeId() As Integer
            Get
                Return m_ValidationMessageTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ValidationMessageTypeId = Value
            End Set
        End Property

        Public Property ValidationTypeId() As Integer
            Get
                Return m_ValidationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ValidationTypeId = Value
            End Set
        End Property

        Public Property ValidationScreenTypeId() As Integer
            Get
                Return m_ValidationScreenTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ValidationScreenTypeId = Value
            End Set
        End Property
#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The row must supply all nine columns, or the missing one throws an ArgumentException. A
        ''' null in any id, date or message column throws an InvalidCastException and leaves the
        ''' properties after it unassigned.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)
            CustomerValidationTypeId = dr("customervalidationtype_id")
            CompanyStateLobId = dr("companystatelob_id")
            ' Convert.ToDateTime takes a DateTime column as it is, but it parses a string column
            ' using the current culture's format, so text dates depend on that culture.
            EffectiveDate = Convert.ToDateTime(dr("effective_date"))
            ExpirationDate = Convert.ToDateTime(dr("expiration_date"))
            ' CType to the enum does not check membership, so a severity id of 99 loads as
            ' ValidationItemType 99 even if the enum names no such member.
            ValidationSeverityTypeId = CType(dr("validationseveritytype_id"), ValidationItemType)
            ValidationMessageTypeId = dr("validationmessagetype_id")
            ValidationTypeId = dr("validationtype_id")
            ValidationScreenTypeId = dr("validationscreentype_id")
            ' Assigned without ToString, unlike string columns in the other types here, so a null
            ' message throws instead of loading as an empty string.
            Message = dr("message")
        End Sub
    End Class
End Namespace
