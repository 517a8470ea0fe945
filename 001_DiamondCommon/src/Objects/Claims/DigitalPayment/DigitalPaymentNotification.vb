' Holds one digital payment notification record for a claim payment. DataField attributes map its
' fields to columns, and DataMember attributes give their serialized names. Each property reads
' its field directly and writes through the inherited SetFieldValue, so assigning an m_ field
' directly skips that call. Three serialization callbacks work together with
' EmitDefaultValue:=False. Before writing, blank strings and empty dates become Nothing so they
' are left out; after writing and after reading, Nothing becomes String.Empty or an empty date
' again. A new string field has to be added to all three callbacks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.DigitalPayment

    ''' <summary>
    ''' Serializable allows formatter serialization, and DataContract limits data-contract
    ''' serialization to members marked DataMember. Every field below carries one, so the whole
    ''' record is serialized. The namespace string is part of the contract, so serialized payloads
    ''' must use the same namespace to be read back.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "DigitalPaymentNotification")> _
    <DataTable("Connection_Company", "DigitalPaymentNotification", "digitalpaymentnotification_id", New String() {"digitalpaymentnotification_id", "external_transaction_identifier"})> _
    Public Class DigitalPaymentNotification
        Inherits InsObject

        ''' <summary>
        ''' The id is an IdValue object, not a number. The field can be Nothing until the property
        ''' getter creates it, and with EmitDefaultValue:=False a Nothing id is left out of
        ''' serialized output.
        ''' </summary>
        <DataField("digitalpaymentnotification_id"), DataMember(Name:="DigitalPaymentNotificationId", EmitDefaultValue:=False)> Protected m_DigitalPaymentNotificationId As IdValue
        ''' <summary>
        ''' With EmitDefaultValue:=False, a value of 0 in these integer fields is not written.
        ''' Deserializing input without the member leaves the field at 0, so 0 round-trips
        ''' unchanged.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimFeatureNum As Integer
        <DataField("claimtransaction_num"), DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> Protected m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' Every String field in the class is handled by the three serialization callbacks at the
        ''' end: blank or whitespace-only values are dropped from the output and come back as
        ''' String.Empty.
        ''' </summary>
        <DataField("merchant_identifier"), DataMember(Name:="MerchantIdentifier", EmitDefaultValue:=False)> Protected m_MerchantIdentifier As String
        <DataField("transaction_identifier"), DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)> Protected m_TransactionIdentifier As String
        ''' <summary>
        ''' The DataMember name Source differs from the column name payment_source. The DataMember
        ''' Name, not the field name, is what is serialized, so renaming the field leaves the
        ''' contract alone but changing Name alters it. Amount, Funded, MethodId, OrigPaymentMethod
        ''' and Reissue differ from their columns in the same way.
        ''' </summary>
        <DataField("payment_source"), DataMember(Name:="Source", EmitDefaultValue:=False)> Protected m_Source As String
        <DataField("external_payee_identifier"), DataMember(Name:="ExternalPayeeIdentifier", EmitDefaultValue:=False)> Protected m_ExternalPayeeIdentifier As String
        ''' <summary>
        ''' From here on most fields are Private, unlike the Protected ones above, so a derived
        ''' class reaches them only through the properties and their SetFieldValue call.
        ''' </summary>
        <DataField("external_transaction_identifier"), DataMember(Name:="ExternalTransactionIdentifier", EmitDefaultValue:=False)> Private m_ExternalTransactionIdentifier As String
        ''' <summary>
        ''' Amount is a Decimal, so an amount of 0 is omitted when serialized and reads back as 0;
        ''' to the receiver, a zero amount and an absent amount look the same.
        ''' </summary>
        <DataField("payment_amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> Private m_Amount As Decimal
        <DataField("payment_status"), DataMember(Name:="PaymentStatus", EmitDefaultValue:=False)> Private m_PaymentStatus As String
        <DataField("transaction_status"), DataMember(Name:="TransactionStatus", EmitDefaultValue:=False)> Private m_TransactionStatus As String
        ''' <summary>
        ''' An unset AddedDate holds Date's default of 1/1/0001, which EmitDefaultValue:=False
        ''' leaves out of the output.
        ''' </summary>
        <DataField("added_date"), DataMember(Name:="AddedDate", EmitDefaultValue:=False)> Protected m_AddedDate As Date
        ''' <summary>
        ''' The initializer sets 1/1/1800 only when the class is constructed normally.
        ''' DataContractSerializer creates instances without running field initializers, so a
        ''' deserialized object holds 1/1/1800 only if the input carries it. Because 1/1/1800 is not
        ''' Date's default, it is written out.
        ''' </summary>
        <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> Protected m_PCAddedDate As Date = #1/1/1800#
        ''' <summary>
        ''' A Funded value of False is not emitted, so a reader cannot tell an explicit False from a
        ''' missing value; both deserialize to False.
        ''' </summary>
        <DataField("is_funded"), DataMember(Name:="Funded", EmitDefaultValue:=False)> Private m_Funded As Boolean
        ''' <summary>
        ''' The three InsDateTime fields use that type's own empty and nothing states, which the
        ''' callbacks switch between around serialization instead of comparing against a Date value.
        ''' </summary>
        <DataField("paid_date"), DataMember(Name:="PaidDate", EmitDefaultValue:=False)> Protected m_PaidDate As InsDateTime
        <DataField("cleared_date"), DataMember(Name:="ClearedDate", EmitDefaultValue:=False)> Protected m_ClearedDate As InsDateTime
        <DataField("escheat_date"), DataMember(Name:="EscheatDate", EmitDefaultValue:=False)> Protected m_EscheatDate As InsDateTime
        <DataField("mail_tracking_number"), DataMember(Name:="MailTrackingNumber", EmitDefaultValue:=False)> Private m_MailTrackingNumber As String
        <DataField("check_number"), DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> Private m_CheckNumber As String
        <DataField("method_identifier"), DataMember(Name:="MethodId", EmitDefaultValue:=False)> Private m_MethodId As String
        <DataField("new_payment_method"), DataMember(Name:="NewPaymentMethod", EmitDefaultValue:=False)> Private m_NewPaymentMethod As String
        <DataField("original_payment_method"), DataMember(Name:="OrigPaymentMethod", EmitDefaultValue:=False)> Private m_OrigPaymentMethod As String
        <DataField("selection"), DataMember(Name:="Selection", EmitDefaultValue:=False)> Private m_Selection As String
        ''' <summary>
        ''' Reissue and Monitored are held as String, not Boolean like Funded. They therefore go
        ''' through the callbacks' blank-to-Nothing handling, rather than being omitted when False.
        ''' </summary>
        <DataField("is_reissued"), DataMember(Name:="Reissue", EmitDefaultValue:=False)> Private m_Reissue As String
        <DataField("error_code"), DataMember(Name:="ErrorCode", EmitDefaultValue:=False)> Private m_ErrorCode As String
        <DataField("error_message"), DataMember(Name:="ErrorMessage", EmitDefaultValue:=False)> Private m_ErrorMessage As String
        <DataField("is_monitored"), DataMember(Name:="Monitored", EmitDefaultValue:=False)> Private m_Monitored As String
        <DataField("reject_payee_identifier"), DataMember(Name:="RejectPayeeIdentifier", EmitDefaultValue:=False)> Private m_RejectPayeeIdentifier As String
        <DataField("reject_reason"), DataMember(Name:="RejectReason", EmitDefaultValue:=False)> Private m_RejectReason As String
        <DataField("carrier_identifier"), DataMember(Name:="CarrierIdentifier", EmitDefaultValue:=False)> Private m_CarrierIdentifier As String
        ''' <summary>
        ''' ThirdPartyTypeId is an Integer, so like the claim numbers it is left out when 0 and is
        ''' not touched by the serialization callbacks.
        ''' </summary>
        <DataField("thirdpartytype_id"), DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> Private m_ThirdPartyTypeId As Integer

#Region "Property Definitions"

        ''' <summary>
        ''' Every property has the same shape. The getter returns the backing field, and the setter
        ''' hands the field, the new value, the property name and a flag to the inherited
        ''' SetFieldValue. The flag is True everywhere except AddedDate, PCAddedDate, PaidDate,
        ''' ClearedDate and EscheatDate, which pass False.
        ''' </summary>
        Public Property DigitalPaymentNotificationId As IdValue
            Get
                ' Creating the IdValue on first read means this getter never returns Nothing. The
                ' new object is kept in the field, so later reads return the same instance.
                If m_DigitalPaymentNotificationId Is Nothing Then m_DigitalPaymentNotificationId = New IdValue
                Return m_DigitalPaymentNotificationId
            End Get
            Set(ByVal value As IdValue)
                ' The setter has no Nothing check of its own; the lazy creation lives only in the
                ' getter.
                Me.SetFieldValue(m_DigitalPaymentNotificationId, value, "DigitalPaymentNotificationId", True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property MerchantIdentifier As String
            Get
                Return m_MerchantIdentifier
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_MerchantIdentifier, value, "MerchantIdentifier", True)
            End Set
        End Property

        Public Property TransactionIdentifier As String
            Get
                Return m_TransactionIdentifier
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_TransactionIdentifier, value, "TransactionIdentifier", True)
            End Set
        End Property

        Public Property Source As String
            Get
                Return m_Source
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Source, value, "Source", True)
            End Set
        End Property

        Public Property ExternalPayeeIdentifier As String
            Get
                Return m_ExternalPayeeIdentifier
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ExternalPayeeIdentifier, value, "ExternalPayeeIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' ExternalTransactionIdentifier is the column listed next to the id in the DataTable
        ''' attribute. Its setter follows the same SetFieldValue pattern as the rest.
        ''' </summary>
        Public Property ExternalTransactionIdentifier As String
            Get
                Return m_ExternalTransactionIdentifier
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ExternalTransactionIdentifier, value, "ExternalTransactionIdentifier", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property PaymentStatus As String
            Get
                Return m_PaymentStatus
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_PaymentStatus, value, "PaymentStatus", True)
            End Set
        End Property

        Public Property TransactionStatus As String
            Get
                Return m_TransactionStatus
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_TransactionStatus, value, "TransactionStatus", True)
            End Set
        End Property

        Public Property AddedDate As Date
            Get
                Return m_AddedDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(m_AddedDate, value, "AddedDate", False)
            End Set
        End Property

        Public Property PCAddedDate As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As Date)
                ' PCAddedDate passes False like the other dates. Because its field starts at
                ' 1/1/1800 on construction, reading it before any assignment gives that value, not
                ' 1/1/0001.
                Me.SetFieldValue(m_PCAddedDate, value, "PCAddedDate", False)
            End Set
        End Property

        Public Property Funded As Boolean
            Get
                Return m_Funded
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_Funded, value, "Funded", True)
            End Set
        End Property

        Public Property PaidDate As InsDateTime
            Get
                Return m_PaidDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_PaidDate, value, "PaidDate", False)
            End Set
        End Property

        Public Property ClearedDate As InsDateTime
            Get
                Return m_ClearedDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_ClearedDate, value, "ClearedDate", False)
            End Set
        End Property

        Public Property EscheatDate As InsDateTime
            Get
                Return m_EscheatDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_EscheatDate, value, "EscheatDate", False)
            End Set
        End Property

        Public Property MailTrackingNumber As String
            Get
                Return m_MailTrackingNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_MailTrackingNumber, value, "MailTrackingNumber", True)
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

        Public Property MethodId As String
            Get
                Return m_MethodId
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_MethodId, value, "MethodId", True)
            End Set
        End Property

        Public Property NewPaymentMethod As String
            Get
                Return m_NewPaymentMethod
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_NewPaymentMethod, value, "NewPaymentMethod", True)
            End Set
        End Property

        Public Property OrigPaymentMethod As String
            Get
                Return m_OrigPaymentMethod
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_OrigPaymentMethod, value, "OrigPaymentMethod", True)
            End Set
        End Property

        Public Property Selection As String
            Get
                Return m_Selection
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Selection, value, "Selection", True)
            End Set
        End Property

        Public Property Reissue As String
            Get
                Return m_Reissue
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Reissue, value, "Reissue", True)
            End Set
        End Property

        Public Property ErrorCode As String
            Get
                Return m_ErrorCode
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ErrorCode, value, "ErrorCode", True)
            End Set
        End Property

        Public Property ErrorMessage As String
            Get
                Return m_ErrorMessage
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ErrorMessage, value, "ErrorMessage", True)
            End Set
        End Property

        Public Property Monitored As String
            Get
                Return m_Monitored
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Monitored, value, "Monitored", True)
            End Set
        End Property

        Public Property RejectPayeeIdentifier As String
            Get
                Return m_RejectPayeeIdentifier
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_RejectPayeeIdentifier, value, "RejectPayeeIdentifier", True)
            End Set
        End Property

        Public Property RejectReason As String
            Get
                Return m_RejectReason
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_RejectReason, value, "RejectReason", True)
            End Set
        End Property

        Public Property CarrierIdentifier As String
            Get
                Return m_CarrierIdentifier
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_CarrierIdentifier, value, "CarrierIdentifier", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Integer)
                ' ThirdPartyTypeId has no step in the serialization callbacks, so the stored value
                ' is written unless it is 0.
                Me.SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

#End Region


        ''' <summary>
        ''' Runs just before the data-contract serializer writes the object. Blank strings and empty
        ''' InsDateTime values are replaced with Nothing, which EmitDefaultValue:=False then omits
        ''' from the output. The changes are made to the live object, so OnSerializedMethod has to
        ''' undo them afterwards.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace catches null, empty and whitespace-only values. For example, a
            ' value of three spaces becomes Nothing here and is not written; OnSerializedMethod
            ' then sets it to String.Empty, so after serializing the object holds String.Empty
            ' instead of the spaces.
            If String.IsNullOrWhiteSpace(Me.m_ExternalPayeeIdentifier) Then Me.m_ExternalPayeeIdentifier = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ExternalTransactionIdentifier) Then Me.m_ExternalTransactionIdentifier = Nothing
            If String.IsNullOrWhiteSpace(Me.m_MerchantIdentifier) Then Me.m_MerchantIdentifier = Nothing
            If String.IsNullOrWhiteSpace(Me.m_TransactionIdentifier) Then Me.m_TransactionIdentifier = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Source) Then Me.m_Source = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PaymentStatus) Then Me.m_PaymentStatus = Nothing
            If String.IsNullOrWhiteSpace(Me.m_TransactionStatus) Then Me.m_TransactionStatus = Nothing
            ' Empty dates are moved to the InsDateTime nothing state for writing;
            ' OnSerializedMethod switches them back with SetToEmpty.
            If Me.m_PaidDate.IsEmpty Then Me.m_PaidDate.SetToNothing()
            If Me.m_ClearedDate.IsEmpty Then Me.m_ClearedDate.SetToNothing()
            If Me.m_EscheatDate.IsEmpty Then Me.m_EscheatDate.SetToNothing()
            If String.IsNullOrWhiteSpace(Me.m_MailTrackingNumber) Then Me.m_MailTrackingNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_CheckNumber) Then Me.m_CheckNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_MethodId) Then Me.m_MethodId = Nothing
            If String.IsNullOrWhiteSpace(Me.m_NewPaymentMethod) Then Me.m_NewPaymentMethod = Nothing
            If String.IsNullOrWhiteSpace(Me.m_OrigPaymentMethod) Then Me.m_OrigPaymentMethod = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Selection) Then Me.m_Selection = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Reissue) Then Me.m_Reissue = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ErrorCode) Then Me.m_ErrorCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ErrorMessage) Then Me.m_ErrorMessage = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Monitored) Then Me.m_Monitored = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RejectPayeeIdentifier) Then Me.m_RejectPayeeIdentifier = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RejectReason) Then Me.m_RejectReason = Nothing
            ' The list covers all twenty String fields. The Integer, Decimal, Boolean and Date
            ' fields need no step, because EmitDefaultValue:=False already omits their defaults.
            If String.IsNullOrWhiteSpace(Me.m_CarrierIdentifier) Then Me.m_CarrierIdentifier = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the object has been written and reverses OnSerializingMethod, so code using
        ''' the object after serialization sees String.Empty and empty dates instead of Nothing.
        ''' Whitespace-only strings are not restored; they stay String.Empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Non-blank values were never changed and pass through. Only Nothing is replaced,
            ' whether OnSerializingMethod set it or the field already held it before serializing.
            If Me.m_ExternalPayeeIdentifier Is Nothing Then Me.m_ExternalPayeeIdentifier = String.Empty
            If Me.m_ExternalTransactionIdentifier Is Nothing Then Me.m_ExternalTransactionIdentifier = String.Empty
            If Me.m_MerchantIdentifier Is Nothing Then Me.m_MerchantIdentifier = String.Empty
            If Me.m_TransactionIdentifier Is Nothing Then Me.m_TransactionIdentifier = String.Empty
            If Me.m_Source Is Nothing Then Me.m_Source = String.Empty
            If Me.m_PaymentStatus Is Nothing Then Me.m_PaymentStatus = String.Empty
            If Me.m_TransactionStatus Is Nothing Then Me.m_TransactionStatus = String.Empty
            ' IsNothing is the counterpart of the SetToNothing calls above, and SetToEmpty returns
            ' the date to the state that IsEmpty tested for.
            If Me.m_PaidDate.IsNothing Then Me.m_PaidDate.SetToEmpty()
            If Me.m_ClearedDate.IsNothing Then Me.m_ClearedDate.SetToEmpty()
            If Me.m_EscheatDate.IsNothing Then Me.m_EscheatDate.SetToEmpty()
            If Me.m_MailTrackingNumber Is Nothing Then Me.m_MailTrackingNumber = String.Empty
            If Me.m_CheckNumber Is Nothing Then Me.m_CheckNumber = String.Empty
            If Me.m_MethodId Is Nothing Then Me.m_MethodId = String.Empty
            If Me.m_NewPaymentMethod Is Nothing Then Me.m_NewPaymentMethod = String.Empty
            If Me.m_OrigPaymentMethod Is Nothing Then Me.m_OrigPaymentMethod = String.Empty
            If Me.m_Selection Is Nothing Then Me.m_Selection = String.Empty
            If Me.m_Reissue Is Nothing Then Me.m_Reissue = String.Empty
            If Me.m_ErrorCode Is Nothing Then Me.m_ErrorCode = String.Empty
            If Me.m_ErrorMessage Is Nothing Then Me.m_ErrorMessage = String.Empty
            If Me.m_Monitored Is Nothing Then Me.m_Monitored = String.Empty
            If Me.m_RejectPayeeIdentifier Is Nothing Then Me.m_RejectPayeeIdentifier = String.Empty
            If Me.m_RejectReason Is Nothing Then Me.m_RejectReason = String.Empty
            If Me.m_CarrierIdentifier Is Nothing Then Me.m_CarrierIdentifier = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after the deserializer has filled the object. Members missing from the input arrive
        ''' as Nothing, because constructors and field initializers are not run; this includes blank
        ''' values the sender dropped in OnSerializingMethod. Each such string is set to
        ''' String.Empty and each such date to its empty state.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The steps mirror OnSerializedMethod, so a sender's blank string and empty date reach
            ' the receiver as String.Empty and an empty InsDateTime.
            If Me.m_ExternalPayeeIdentifier Is Nothing Then Me.m_ExternalPayeeIdentifier = String.Empty
            If Me.m_ExternalTransactionIdentifier Is Nothing Then Me.m_ExternalTransactionIdentifier = String.Empty
            If Me.m_MerchantIdentifier Is Nothing Then Me.m_MerchantIdentifier = String.Empty
            If Me.m_TransactionIdentifier Is Nothing Then Me.m_TransactionIdentifier = String.Empty
            If Me.m_Source Is Nothing Then Me.m_Source = String.Empty
            If Me.m_PaymentStatus Is Nothing Then Me.m_PaymentStatus = String.Empty
            If Me.m_TransactionStatus Is Nothing Then Me.m_TransactionStatus = String.Empty
            If Me.m_PaidDate.IsNothing Then Me.m_PaidDate.SetToEmpty()
            If Me.m_ClearedDate.IsNothing Then Me.m_ClearedDate.SetToEmpty()
            If Me.m_EscheatDate.IsNothing Then Me.m_EscheatDate.SetToEmpty()
            If Me.m_MailTrackingNumber Is Nothing Then Me.m_MailTrackingNumber = String.Empty
            If Me.m_CheckNumber Is Nothing Then Me.m_CheckNumber = String.Empty
            If Me.m_MethodId Is Nothing Then Me.m_MethodId = String.Empty
            If Me.m_NewPaymentMethod Is Nothing Then Me.m_NewPaymentMethod = String.Empty
            If Me.m_OrigPaymentMethod Is Nothing Then Me.m_OrigPaymentMethod = String.Empty
            If Me.m_Selection Is Nothing Then Me.m_Selection = String.Empty
            If Me.m_Reissue Is Nothing Then Me.m_Reissue = String.Empty
            If Me.m_ErrorCode Is Nothing Then Me.m_ErrorCode = String.Empty
            If Me.m_ErrorMessage Is Nothing Then Me.m_ErrorMessage = String.Empty
            If Me.m_Monitored Is Nothing Then Me.m_Monitored = String.Empty
            If Me.m_RejectPayeeIdentifier Is Nothing Then Me.m_RejectPayeeIdentifier = String.Empty
            If Me.m_RejectReason Is Nothing Then Me.m_RejectReason = String.Empty
            ' As in the other two callbacks, this list has to name every String and InsDateTime
            ' field. A field missing from it would stay Nothing after deserializing whenever the
            ' sender's value was blank.
            If Me.m_CarrierIdentifier Is Nothing Then Me.m_CarrierIdentifier = String.Empty
        End Sub

    End Class
End Namespace
