' Holds one record of a digital payment transmission linked to a claim. The record keeps the
' claim, claimant, feature, transaction and payee keys, the ClaimLn master, image and third-party
' numbers, the external payment and payee identifiers, the raw bytes sent and received, send and
' receive dates, an error text and a user id. Each field maps to a database column through
' DataField and to a data-contract member through DataMember. Every setter hands its field, the
' new value and the property name to SetFieldValue instead of assigning directly. Three
' serialization callbacks leave blank strings and empty dates out of the written form, while the
' in-memory object goes on holding String.Empty and empty dates.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.Claims.DigitalPayment
    ''' <summary>
    ''' The DataTable attribute names the connection, the table and the
    ''' digitalpaymenttransmission_id key column, and DataLoader names the same connection and
    ''' table, so renaming the table or key column must be done in both attributes.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "DigitalPaymentTransmission"),
    DataTable("Connection_Company", "DigitalPaymentTransmission", "digitalpaymenttransmission_id", "digitalpaymenttransmission_id")>
    Public Class DigitalPaymentTransmission
        Inherits InsObject

#Region "Private Variables"
        ''' <summary>
        ''' Every member below sets EmitDefaultValue:=False, so a zero Integer or a Nothing
        ''' reference is left out of the serialized output and the reader gets the type default
        ''' back; for example ClaimantNum = 0 is not written and reads back as 0.
        ''' </summary>
        <DataField("digitalpaymenttransmission_id"), DataMember(Name:="DigitalPaymentTransmissionId", EmitDefaultValue:=False)>
        Protected m_DigitalPaymentTransmissionId As IdValue
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        <DataField("claimant_num"), DataMember(name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num"), DataMember(name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num"), DataMember(name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer
        <DataField("claimpayee_id"), DataMember(name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Integer
        <DataField("claimlnmaster_id"), DataMember(name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Integer
        <DataField("claimlnimage_num"), DataMember(name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer
        <DataField("claimln3rdparty_num"), DataMember(name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)>
        Protected m_ClaimLn3rdPartyNum As Integer

        ''' <summary>
        ''' These integers and strings are Private, unlike the claim keys above, so a derived class
        ''' can only change them through the properties and therefore through SetFieldValue.
        ''' </summary>
        <DataField("thirdpartytype_id"), DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer
        <DataField("thirdpartystatus_id"), DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Integer
        ''' <summary>
        ''' String fields start as String.Empty so a new instance never returns Nothing from these
        ''' properties; the three hooks at the end restore that state after each write and each
        ''' read.
        ''' </summary>
        <DataField("external_payment_transaction_identifier"), DataMember(name:="ExternalPaymentTransactionIdentifier", EmitDefaultValue:=False)>
        Private m_ExternalPaymentTransactionIdentifier As String = String.Empty
        <DataField("external_payee_identifier"), DataMember(name:="ExternalPayeeIdentifier", EmitDefaultValue:=False)>
        Private m_ExternalPayeeIdentifier As String = String.Empty
        <DataField("external_payee_user_identifier"), DataMember(name:="ExternalPayeeUserIdentifier", EmitDefaultValue:=False)>
        Private m_ExternalPayeeUserIdentifier As String = String.Empty
        ''' <summary>
        ''' InsDateTime fields have no initializer; the hooks switch them between an empty state and
        ''' a nothing state with IsEmpty, SetToNothing, IsNothing and SetToEmpty.
        ''' </summary>
        <DataField("sent_date"), DataMember(Name:="SentDate", EmitDefaultValue:=False)>
        Protected m_SentDate As InsDateTime
        <DataField("received_date"), DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime
        <DataField("error_dscr"), DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Protected m_ErrorDescription As String = String.Empty
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer
        ''' <summary>
        ''' Payload bytes are not touched by any hook, so a Nothing array stays Nothing and is
        ''' omitted on write; the getter hands out the stored array itself, so a caller changing its
        ''' elements changes this object without going through SetFieldValue.
        ''' </summary>
        <DataField("sent_data"), DataMember(name:="SentData", EmitDefaultValue:=False)>
        Protected m_SentData As Byte()
        <DataField("received_data"), DataMember(name:="ReceivedData", EmitDefaultValue:=False)>
        Protected m_ReceivedData As Byte()
        <DataField("client_request_identifier"), DataMember(Name:="ClientRequestIdentifier", EmitDefaultValue:=False)>
        Private m_ClientRequestIdentifier As String = String.Empty
#End Region

#Region "Public Properties"
        Public Property DigitalPaymentTransmissionId() As IdValue
            Get
                ' Creates the IdValue on first read so callers never get Nothing, including after
                ' deserialization, since none of the serialization hooks fill in this field.
                If m_DigitalPaymentTransmissionId Is Nothing Then
                    m_DigitalPaymentTransmissionId = New IdValue()
                End If
                Return m_DigitalPaymentTransmissionId
            End Get
            Set(ByVal Value As IdValue)
                ' Like every setter in the class, this passes the field, the new value, the
                ' property name and True to SetFieldValue; new properties should follow the same
                ' call so they are handled the same way as the rest.
                SetFieldValue(m_DigitalPaymentTransmissionId, Value, "DigitalPaymentTransmissionId", True)
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum() As Integer
            Get
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLn3rdPartyNum, value, "ClaimLn3rdPartyNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property ExternalPaymentTransactionIdentifier() As String
            Get
                Return m_ExternalPaymentTransactionIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalPaymentTransactionIdentifier, value, "ExternalPaymentTransactionIdentifier", True)
            End Set
        End Property

        Public Property ExternalPayeeIdentifier() As String
            Get
                Return m_ExternalPayeeIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalPayeeIdentifier, value, "ExternalPayeeIdentifier", True)
            End Set
        End Property

        Public Property ExternalPayeeUserIdentifier() As String
            Get
                Return m_ExternalPayeeUserIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ExternalPayeeUserIdentifier, value, "ExternalPayeeUserIdentifier", True)
            End Set
        End Property

        Public Property SentDate() As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_SentDate, Value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate() As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_ReceivedDate, Value, "ReceivedDate", True)
            End Set
        End Property

        Public Property ErrorDescription() As String
            Get
                Return m_ErrorDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_ErrorDescription, Value, "ErrorDescription", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        Public Property SentData() As Byte()
            Get
                Return m_SentData
            End Get
            Set(ByVal value As Byte())
                SetFieldValue(m_SentData, value, "SentData", True)
            End Set
        End Property

        Public Property ReceivedData() As Byte()
            Get
                Return m_ReceivedData
            End Get
            Set(ByVal value As Byte())
                SetFieldValue(m_ReceivedData, value, "ReceivedData", True)
            End Set
        End Property

        Public Property ClientRequestIdentifier() As String
            Get
                Return m_ClientRequestIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ClientRequestIdentifier, value, "ClientRequestIdentifier", True)
            End Set
        End Property
#End Region

#Region "Required By Insurance Object Framework For Serialization"
        ''' <summary>
        ''' Runs just before the serializer reads the fields. Empty or whitespace-only strings
        ''' become Nothing so EmitDefaultValue:=False drops them, and empty dates are put in their
        ''' nothing state. A value such as "   " is therefore never written, and it comes back as
        ''' String.Empty, not as the spaces.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_ErrorDescription)) Then
                m_ErrorDescription = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ExternalPaymentTransactionIdentifier)) Then
                m_ExternalPaymentTransactionIdentifier = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ExternalPayeeIdentifier)) Then
                m_ExternalPayeeIdentifier = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ExternalPayeeUserIdentifier)) Then
                m_ExternalPayeeUserIdentifier = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ClientRequestIdentifier)) Then
                m_ClientRequestIdentifier = Nothing
            End If
            ' IsEmpty is checked first, so a date that holds a real value is serialized unchanged.
            If (m_SentDate.IsEmpty()) Then
                m_SentDate.SetToNothing()
            End If
            If (m_ReceivedDate.IsEmpty()) Then
                m_ReceivedDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs right after a write and undoes OnSerializingMethod, so serializing leaves the live
        ''' object holding String.Empty strings and empty dates; without it, reading
        ''' ErrorDescription after serializing could return Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_ErrorDescription Is Nothing) Then
                m_ErrorDescription = String.Empty
            End If
            If (m_ExternalPaymentTransactionIdentifier Is Nothing) Then
                m_ExternalPaymentTransactionIdentifier = String.Empty
            End If
            If (m_ExternalPayeeIdentifier Is Nothing) Then
                m_ExternalPayeeIdentifier = String.Empty
            End If
            If (m_ExternalPayeeUserIdentifier Is Nothing) Then
                m_ExternalPayeeUserIdentifier = String.Empty
            End If
            If (m_ClientRequestIdentifier Is Nothing) Then
                m_ClientRequestIdentifier = String.Empty
            End If
            If (m_SentDate.IsNothing()) Then
                m_SentDate.SetToEmpty()
            End If
            If (m_ReceivedDate.IsNothing()) Then
                m_ReceivedDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Deserialization does not run field initializers, so a string member left out of the
        ''' message arrives as Nothing. This hook fills all five strings with String.Empty and turns
        ''' nothing dates back to empty, giving a read object the same state as a new one; a new
        ''' string or date field needs matching lines in all three hooks.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_ErrorDescription Is Nothing) Then
                m_ErrorDescription = String.Empty
            End If
            If (m_ExternalPaymentTransactionIdentifier Is Nothing) Then
                m_ExternalPaymentTransactionIdentifier = String.Empty
            End If
            If (m_ExternalPayeeIdentifier Is Nothing) Then
                m_ExternalPayeeIdentifier = String.Empty
            End If
            If (m_ExternalPayeeUserIdentifier Is Nothing) Then
                m_ExternalPayeeUserIdentifier = String.Empty
            End If
            If (m_ClientRequestIdentifier Is Nothing) Then
                m_ClientRequestIdentifier = String.Empty
            End If
            If (m_SentDate.IsNothing()) Then
                m_SentDate.SetToEmpty()
            End If
            If (m_ReceivedDate.IsNothing()) Then
                m_ReceivedDate.SetToEmpty()
            End If
        End Sub
#End Region
    End Class
End Namespace
