' Maps the per-user phone record for multi-factor authentication: phone number, carrier type,
' consent date and verification date. Rows are listed by users_id like the other settings classes.
' Each setter passes its field to SetFieldValue2, and the debugger shows the text from
' DebuggerDisplayValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Security
    ''' <summary>
    ''' Gets the users mfa settings for phone info.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "UsersMFASettingsPhoneInfo", "", New String() {"users_id"})>
    <DataFieldMissing(New String() {"added_date"})>
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class UsersMFASettingsPhoneInfo
        Inherits InsTableObject


#Region " Properties "

        ''' <summary>
        ''' Kept as a raw integer; unlike the delivery type in UsersMFASettings, it is not turned
        ''' into an enum for display.
        ''' </summary>
        <DataField("phonecarriertype_id")>
        <DataMember(Name:="PhoneCarrierTypeId", EmitDefaultValue:=False)>
        Protected m_PhoneCarrierTypeId As Integer

        ''' <summary>
        ''' Both dates default to Date.MinValue when never set, and with EmitDefaultValue False that
        ''' default is left out of serialized output.
        ''' </summary>
        <DataField("phone_consent_date")>
        <DataMember(Name:="PhoneConsentDate", EmitDefaultValue:=False)>
        Protected m_PhoneConsentDate As Date

        <DataField("phone_number")>
        <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)>
        Protected m_PhoneNumber As String

        <DataField("users_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

        <DataField("verified_date")>
        <DataMember(Name:="VerifiedDate", EmitDefaultValue:=False)>
        Protected m_VerifiedDate As Date

#End Region

#Region " Public Methods "

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                ' Shows the phone number first and the carrier id as a plain number. The final Id
                ' is the UserId, and dates use the current culture's format.
                Return String.Format("{0}, Carrier Type Id: {1}, Verified Date {2} (Id {3})",
                                     PhoneNumber, PhoneCarrierTypeId, VerifiedDate, UserId)
            End Get
        End Property

#End Region

#Region " Property Accessors "

        Public Property PhoneCarrierTypeId() As Integer
            Get
                Return m_PhoneCarrierTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_PhoneCarrierTypeId, value, "PhoneCarrierTypeId", True)
            End Set
        End Property
        Public Property PhoneConsentDate() As Date
            Get
                Return m_PhoneConsentDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_PhoneConsentDate, value, "PhoneConsentDate", True)
            End Set
        End Property

        Public Property PhoneNumber() As String
            Get
                Return m_PhoneNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_PhoneNumber, value, "PhoneNumber", True)
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_UserId, value, "UserId", True)
            End Set
        End Property

        Public Property VerifiedDate() As Date
            Get
                Return m_VerifiedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_VerifiedDate, value, "VerifiedDate", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
