' Builds a validation rule entry from a DataRow. The row constructor calls LoadFromDataRow, which
' reads eight columns and assigns each one through its property setter, so every value passes
' through the inherited SetFieldValue. Message is not read from the row and stays Nothing until it
' is set. No field carries a DataMember attribute, so a data-contract serializer writes none of
' them despite the class-level DataContract.
Imports System.Runtime.Serialization

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BaseValidationTypeLevel
        Inherits InsObject

        ''' <summary>
        ''' The row must contain every column that LoadFromDataRow reads. A missing column makes the
        ''' DataRow indexer throw, so no object is produced.
        ''' </summary>
        Sub New(ByVal dr As DataRow)
            MyClass.New()
            Me.LoadFromDataRow(dr)
        End Sub

        Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so only code in the same assembly can reload an existing instance from another
        ''' row.
        ''' </summary>
        Friend Sub LoadFromDataRow(ByVal dr As DataRow)
            ' CType does not accept DBNull, so a null in any of the integer columns throws
            ' InvalidCastException.
            CompanyStateLobId = CType(dr("companystatelob_id"), Integer)
            BaseValidationTypeId = CType(dr("basevalidationtype_id"), Integer)
            ' The value is converted to text and parsed back. A DBNull becomes "" and Date.Parse
            ' then throws FormatException. Both the conversion and the parse use the current
            ' culture, so a DateTime value formatted and parsed on the same thread matches.
            EffectiveDate = Date.Parse(dr("effective_date").ToString)
            ExpirationDate = Date.Parse(dr("expiration_date").ToString)
            ValidationScreenTypeId = CType(dr("validationscreentype_id"), Integer)
            ' DirectCast performs no numeric conversion. The boxed column value must have exactly
            ' the underlying type of ValidationItemType, or the cast throws.
            ValidationSeverityTypeId = DirectCast(dr("validationseveritytype_id"), ValidationItemType)
            ValidationTypeId = CType(dr("validationtype_id"), Integer)
            ' The value comes from the validationmessagetype_id column, even though the property
            ' is named ValidationMessageID.
            ValidationMessageID = CType(dr("validationmessagetype_id"), Integer)
        End Sub

        Private m_BaseValidationTypeId As Integer
        Public Property BaseValidationTypeId() As Integer
            Get
                Return Me.m_BaseValidationTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_BaseValidationTypeId, value, "BaseValidationTypeId", True)
            End Set
        End Property

        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        Private m_EffectiveDate As DateTime
        Public Property EffectiveDate() As DateTime
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(Me.m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        Private m_ExpirationDate As DateTime
        Public Property ExpirationDate() As DateTime
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(Me.m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        Private m_ValidationSeverityTypeId As ValidationItemType
        Public Property ValidationSeverityTypeId() As ValidationItemType
            Get
                Return Me.m_ValidationSeverityTypeId
            End Get
            Set(ByVal value As ValidationItemType)
                SetFieldValue(Of ValidationItemType)(Me.m_ValidationSeverityTypeId, value, "ValidationSeverityTypeId", True)
            End Set
        End Property

        Private m_ValidationTypeId As Integer
        Public Property ValidationTypeId() As Integer
            Get
                Return Me.m_ValidationTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_ValidationTypeId, value, "ValidationTypeId", True)
            End Set
        End Property

        Private m_ValidationScreenTypeId As Integer
        Public Property ValidationScreenTypeId() As Integer
            Get
                Return Me.m_ValidationScreenTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_ValidationScreenTypeId, value, "ValidationScreenTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' LoadFromDataRow never assigns Message, so it is Nothing on both constructors until it is
        ''' set directly.
        ''' </summary>
        Private m_Message As String
        Public Property Message() As String
            Get
                Return Me.m_Message
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Message, value, "Message", True)
            End Set
        End Property

        Private m_ValidationMessageID As Integer
        Public Property ValidationMessageID() As Integer
            Get
                Return Me.m_ValidationMessageID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_ValidationMessageID, value, "ValidationMessageID", True)
            End Set
        End Property
    End Class
End Namespace
