' Holds a claim party's digital-payment preferences (opt-in, email and text notification choices,
' preferred language type and contact details) as fields bound to data columns through DataField
' and to a data contract through DataMember. Every setter goes through SetFieldValue. Shared
' helpers copy third-party records into payee records, find a record by interface config id, and
' pick a phone number or email address from a contact collection by trying contact types in a set
' order. Valid chains these helpers to resolve vendor status and name type, then checks the chosen
' contacts against the notification flags and adds each failure to a shared DiamondValidation.
' ShouldSendDigitalPaymentMessage uses the same flags to decide whether a text message is due.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
    ''' <summary>
    ''' Fields are Protected so derived types share them. EmitDefaultValue False leaves zero, False
    ''' and Nothing values out of the serialized output.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="BaseDigitalPayment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class BaseDigitalPayment
        Inherits InsTableObject

#Region "Class fields"
        ''' <summary>The Interface Config Id.</summary>
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> _
        <DataField("interfaceconfig_id")> _
        Protected m_InterfaceConfigId As Integer

        ''' <summary>Digital Payment Flag</summary>
        <DataMember(Name:="OptIn", EmitDefaultValue:=False)> _
        <DataField("opt_in")> _
        Protected m_OptIn As Boolean

        ''' <summary>Digital Payment Send E-Mail Notifications</summary>
        <DataMember(Name:="SendEmailNotification", EmitDefaultValue:=False)> _
        <DataField("send_email_notification")> _
        Protected m_SendEmailNotification As Boolean

        ''' <summary>Digital Payment Send Text Notifications</summary>
        <DataMember(Name:="SendTextNotification", EmitDefaultValue:=False)> _
        <DataField("send_text_notification")> _
        Protected m_SendTextNotification As Boolean

        ''' <summary>Digital Payment Preferred Language Type Id</summary>
        <DataMember(Name:="PreferredLanguageTypeId", EmitDefaultValue:=False)> _
        <DataField("preferred_languagetype_id")> _
        Protected m_PreferredLanguageTypeId As Integer

        ''' <summary>Digital Payment E-Mail Address</summary>
        <DataMember(Name:="EmailAddress", EmitDefaultValue:=False)> _
        <DataField("email_address")> _
        Protected m_EmailAddress As String

        ''' <summary>Digital Payment Phone Number</summary>
        <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)> _
        <DataField("phone_number")> _
        Protected m_PhoneNumber As String
#End Region

#Region "Constructors and Initializers"
#End Region

#Region "Class properties"

        ''' <summary>
        ''' GetClaimPayeeDigitalPayment and GetThirdPartyDigitalPayment compare this value with
        ''' their interfaceConfigId argument, so it is the key that picks one record from a party's
        ''' DigitalPayments.
        ''' </summary>
        Public Property InterfaceConfigId() As Integer
            Get
                Return Me.m_InterfaceConfigId
            End Get
            Set(ByVal value As Integer)
                ' The setter hands the backing field, the new value and the property name to the
                ' base SetFieldValue instead of assigning directly, and every property here does
                ' the same.
                SetFieldValue(Me.m_InterfaceConfigId, value, "InterfaceConfigId", True)
            End Set
        End Property

        ''' <summary>
        ''' When this is False, ShouldSendDigitalPaymentMessage returns False and Valid runs no
        ''' checks, whatever the other flags hold.
        ''' </summary>
        Public Property OptIn() As Boolean
            Get
                Return Me.m_OptIn
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_OptIn, value, "OptIn", True)
            End Set
        End Property

        ''' <summary>
        ''' When opted in, Valid requires this or SendTextNotification to be True, and when this is
        ''' True it requires an address from GetEmailAddress.
        ''' </summary>
        Public Property SendEmailNotification() As Boolean
            Get
                Return Me.m_SendEmailNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_SendEmailNotification, value, "SendEmailNotification", True)
            End Set
        End Property

        ''' <summary>
        ''' This flag drives the text path: Valid then requires a cellular number, and
        ''' ShouldSendDigitalPaymentMessage considers sending only when it is True.
        ''' </summary>
        Public Property SendTextNotification() As Boolean
            Get
                Return Me.m_SendTextNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Me.m_SendTextNotification, value, "SendTextNotification", True)
            End Set
        End Property

        ''' <summary>
        ''' GetPayeeDigitalPayment copies this value unchanged, and none of the shared methods here
        ''' read or check it.
        ''' </summary>
        Public Property PreferredLanguageTypeId() As Integer
            Get
                Return Me.m_PreferredLanguageTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Me.m_PreferredLanguageTypeId, value, "PreferredLanguageTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Valid does not read this stored address; it takes the address from the emails collection
        ''' passed to it.
        ''' </summary>
        Public Property EmailAddress() As String
            Get
                Return Me.m_EmailAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_EmailAddress, value, "EmailAddress", True)
            End Set
        End Property

        ''' <summary>
        ''' Likewise, the validation and messaging helpers do not read this number; they look
        ''' numbers up in a phones collection.
        ''' </summary>
        Public Property PhoneNumber() As String
            Get
                Return Me.m_PhoneNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_PhoneNumber, value, "PhoneNumber", True)
            End Set
        End Property

#End Region

#Region "Shared Methods"

        ''' <summary>
        ''' A Nothing input returns Nothing. Otherwise a new payee record is built and all seven
        ''' values are copied one by one, so the result is a separate object from the source.
        ''' </summary>
        Public Shared Function GetPayeeDigitalPayment(digitalPayment As LossNotice.ThirdPartyDigitalPayment) As Payee.DigitalPayment
            Dim digPayment As Payee.DigitalPayment = Nothing
            If digitalPayment IsNot Nothing Then
                digPayment = New Payee.DigitalPayment
                digPayment.InterfaceConfigId = digitalPayment.InterfaceConfigId
                digPayment.OptIn = digitalPayment.OptIn
                digPayment.SendEmailNotification = digitalPayment.SendEmailNotification
                digPayment.SendTextNotification = digitalPayment.SendTextNotification
                digPayment.PreferredLanguageTypeId = digitalPayment.PreferredLanguageTypeId
                digPayment.EmailAddress = digitalPayment.EmailAddress
                digPayment.PhoneNumber = digitalPayment.PhoneNumber
            End If
            Return digPayment
        End Function

        ''' <summary>
        ''' Nothing entries are skipped, so the result can be shorter than the input: three entries
        ''' with one Nothing give two payee records. An empty input gives an empty collection that
        ''' is not Nothing.
        ''' </summary>
        Public Shared Function GetPayeeDigitalPayments(digitalPayments As InsCollection(Of LossNotice.ThirdPartyDigitalPayment)) As InsCollection(Of Payee.DigitalPayment)
            Dim payDigitalPayments As New InsCollection(Of Payee.DigitalPayment)
            For Each digitalPayment As LossNotice.ThirdPartyDigitalPayment In digitalPayments
                If digitalPayment IsNot Nothing Then
                    payDigitalPayments.Add(BaseDigitalPayment.GetPayeeDigitalPayment(digitalPayment))
                End If
            Next
            Return payDigitalPayments
        End Function

        ''' <summary>
        ''' Returns the payee's record whose InterfaceConfigId equals the argument, found through
        ''' ItemForValue, or Nothing when no payee is given.
        ''' </summary>
        Public Shared Function GetClaimPayeeDigitalPayment(claimPayee As Payee.Payee, interfaceConfigId As Integer) As Payee.DigitalPayment
            Dim digitalPayment As Payee.DigitalPayment = Nothing
            If claimPayee IsNot Nothing Then
                digitalPayment = claimPayee.DigitalPayments.ItemForValue(Function(x) x.InterfaceConfigId = interfaceConfigId)
            End If
            Return digitalPayment
        End Function

        ''' <summary>
        ''' Does the same lookup as GetClaimPayeeDigitalPayment, but on a loss-notice third party's
        ''' DigitalPayments.
        ''' </summary>
        Public Shared Function GetThirdPartyDigitalPayment(thirdParty As LossNotice.ThirdParty, interfaceConfigId As Integer) As LossNotice.ThirdPartyDigitalPayment
            Dim tpDigitalPayment As LossNotice.ThirdPartyDigitalPayment = Nothing
            If thirdParty IsNot Nothing Then
                tpDigitalPayment = thirdParty.DigitalPayments.ItemForValue(Function(x) x.InterfaceConfigId = interfaceConfigId)
            End If
            Return tpDigitalPayment
        End Function

        ''' <summary>
        ''' The answer stays False unless the record exists, is opted in and has
        ''' SendTextNotification True. Inside that gate, a new record (existing False) or a changed
        ''' cellular number sets True. After that, and separately, a Nothing original or an original
        ''' with SendTextNotification False also sets True. Example: existing True, same cell number
        ''' and original text off gives True; the same case with original text on gives False.
        ''' </summary>
        Public Shared Function ShouldSendDigitalPaymentMessage(digitalPayment As BaseDigitalPayment, existing As Boolean, originalDigitalPayment As BaseDigitalPayment, phones As InsCollection(Of Phone), originalPhones As InsCollection(Of Phone)) As Boolean
            Dim sendMessage As Boolean = False
            If digitalPayment IsNot Nothing Then
                If digitalPayment.OptIn = True Then
                    If digitalPayment.SendTextNotification = True Then
                        If existing = False Then
                            sendMessage = True
                        ElseIf BaseDigitalPayment.GetCellPhoneNumber(phones) <> BaseDigitalPayment.GetCellPhoneNumber(originalPhones) Then
                            sendMessage = True
                        End If
                        ' This check runs after the existing and phone check and can only turn the
                        ' result on, never off.
                        If originalDigitalPayment Is Nothing Then
                            sendMessage = True
                        Else
                            If originalDigitalPayment.SendTextNotification = False Then
                                sendMessage = True
                            End If
                        End If
                    End If
                End If
            End If
            Return sendMessage
        End Function

        ''' <summary>
        ''' Returns String.Empty when there is no cellular phone, when its number is empty, or when
        ''' it is the all-zero placeholder; otherwise it returns that number.
        ''' </summary>
        Public Shared Function GetCellPhoneNumber(phones As InsCollection(Of Phone)) As String
            Dim number As String = String.Empty
            If phones.SafeCount > 0 Then
                ' Only the single phone that ItemByFilter returns is examined, so if it is blank
                ' no other cellular entry is tried.
                Dim cellPhone As Phone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Cellular)
                If cellPhone IsNot Nothing Then
                    If Not String.IsNullOrEmpty(cellPhone.Number) Then
                        ' The all-zero number is treated the same as no number.
                        If cellPhone.Number <> "(000)000-0000" Then
                            number = cellPhone.Number
                        End If
                    End If
                End If
            End If
            Return number
        End Function

        ''' <summary>
        ''' Vendors and name type 2 take the Business-first order; every other case takes the
        ''' Home-first order.
        ''' </summary>
        Public Shared Function GetEmailAddress(isVendor As Boolean, nameTypeId As Integer, emails As InsCollection(Of Email)) As String
            Dim address As String = String.Empty
            If isVendor OrElse nameTypeId = 2 Then
                '   Get Vendor Email Address.
                address = BaseDigitalPayment.GetVendorEmailAddress(emails)
            Else
                '   Get Personal Name Email Address
                address = BaseDigitalPayment.GetPersonalNameEmailAddress(emails)
            End If
            Return address
        End Function

        ''' <summary>
        ''' The order is Home, Business, Other. The search moves on only when no email of the
        ''' current type exists. If a Home email exists but its address is empty, the search stops
        ''' there and String.Empty is returned without trying Business.
        ''' </summary>
        Private Shared Function GetPersonalNameEmailAddress(emails As InsCollection(Of Email)) As String
            Dim address As String = String.Empty
            If emails IsNot Nothing Then
                If emails.Count > 0 Then
                    Dim foundEmail As Email = emails.ItemByFilter(Function(x) x.TypeId = Enums.EMailType.Home)
                    If foundEmail IsNot Nothing Then
                        If String.IsNullOrEmpty(foundEmail.Address) = False Then
                            address = foundEmail.Address
                        End If
                    Else
                        foundEmail = emails.ItemByFilter(Function(x) x.TypeId = Enums.EMailType.Business)
                        If foundEmail IsNot Nothing Then
                            If String.IsNullOrEmpty(foundEmail.Address) = False Then
                                address = foundEmail.Address
                            End If
                        Else
                            foundEmail = emails.ItemByFilter(Function(x) x.TypeId = Enums.EMailType.Other)
                            If foundEmail IsNot Nothing Then
                                If String.IsNullOrEmpty(foundEmail.Address) = False Then
                                    address = foundEmail.Address
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            Return address
        End Function

        ''' <summary>
        ''' Works like GetPersonalNameEmailAddress with the order Business, Home, Other, and a
        ''' present but blank entry also ends the search here.
        ''' </summary>
        Private Shared Function GetVendorEmailAddress(emails As InsCollection(Of Email)) As String
            Dim address As String = String.Empty
            If emails IsNot Nothing Then
                If emails.Count > 0 Then
                    Dim foundEmail As Email = emails.ItemByFilter(Function(x) x.TypeId = Enums.EMailType.Business)
                    If foundEmail IsNot Nothing Then
                        If String.IsNullOrEmpty(foundEmail.Address) = False Then
                            address = foundEmail.Address
                        End If
                    Else
                        foundEmail = emails.ItemByFilter(Function(x) x.TypeId = Enums.EMailType.Home)
                        If foundEmail IsNot Nothing Then
                            If String.IsNullOrEmpty(foundEmail.Address) = False Then
                                address = foundEmail.Address
                            End If
                        Else
                            foundEmail = emails.ItemByFilter(Function(x) x.TypeId = Enums.EMailType.Other)
                            If foundEmail IsNot Nothing Then
                                If String.IsNullOrEmpty(foundEmail.Address) = False Then
                                    address = foundEmail.Address
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            Return address
        End Function

        ''' <summary>
        ''' Tries Cellular, Home, Business and Other in turn. Unlike the email helpers, each step
        ''' runs while the result is still empty, so a blank or all-zero phone of one type falls
        ''' through to the next. Example: a cellular entry holding the all-zero number plus a home
        ''' entry with a real number returns the home number.
        ''' </summary>
        Private Shared Function GetPersonalNameMobilePhoneNumber(phones As InsCollection(Of Phone)) As String
            Dim cellPhoneNumber As String = String.Empty
            If phones IsNot Nothing Then
                If phones.Count > 0 Then
                    Dim foundPhone As Phone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Cellular)
                    If foundPhone IsNot Nothing Then
                        If String.IsNullOrEmpty(foundPhone.Number) = False Then
                            If foundPhone.Number <> "(000)000-0000" Then
                                cellPhoneNumber = foundPhone.Number
                            End If
                        End If
                    End If
                    ' The test is on the result so far, not on whether a phone was found, and this
                    ' is what lets blank entries fall through.
                    If String.IsNullOrEmpty(cellPhoneNumber) Then
                        foundPhone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Home)
                        If foundPhone IsNot Nothing Then
                            If String.IsNullOrEmpty(foundPhone.Number) = False Then
                                If foundPhone.Number <> "(000)000-0000" Then
                                    cellPhoneNumber = foundPhone.Number
                                End If
                            End If
                        End If
                    End If
                    If String.IsNullOrEmpty(cellPhoneNumber) Then
                        foundPhone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Business)
                        If foundPhone IsNot Nothing Then
                            If String.IsNullOrEmpty(foundPhone.Number) = False Then
                                If foundPhone.Number <> "(000)000-0000" Then
                                    cellPhoneNumber = foundPhone.Number
                                End If
                            End If
                        End If
                    End If
                    If String.IsNullOrEmpty(cellPhoneNumber) Then
                        foundPhone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Other)
                        If foundPhone IsNot Nothing Then
                            If String.IsNullOrEmpty(foundPhone.Number) = False Then
                                If foundPhone.Number <> "(000)000-0000" Then
                                    cellPhoneNumber = foundPhone.Number
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            Return cellPhoneNumber
        End Function

        ''' <summary>
        ''' Uses the same fall-through as the personal version but puts Business ahead of Home:
        ''' Cellular, Business, Home, Other.
        ''' </summary>
        Private Shared Function GetCommercialNameMobilePhoneNumber(phones As InsCollection(Of Phone)) As String
            Dim cellPhoneNumber As String = String.Empty
            If phones IsNot Nothing Then
                If phones.Count > 0 Then
                    Dim foundPhone As Phone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Cellular)
                    If foundPhone IsNot Nothing Then
                        If String.IsNullOrEmpty(foundPhone.Number) = False Then
                            If foundPhone.Number <> "(000)000-0000" Then
                                cellPhoneNumber = foundPhone.Number
                            End If
                        End If
                    End If
                    If String.IsNullOrEmpty(cellPhoneNumber) Then
                        foundPhone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Business)
                        If foundPhone IsNot Nothing Then
                            If String.IsNullOrEmpty(foundPhone.Number) = False Then
                                If foundPhone.Number <> "(000)000-0000" Then
                                    cellPhoneNumber = foundPhone.Number
                                End If
                            End If
                        End If
                    End If
                    If String.IsNullOrEmpty(cellPhoneNumber) Then
                        foundPhone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Home)
                        If foundPhone IsNot Nothing Then
                            If String.IsNullOrEmpty(foundPhone.Number) = False Then
                                If foundPhone.Number <> "(000)000-0000" Then
                                    cellPhoneNumber = foundPhone.Number
                                End If
                            End If
                        End If
                    End If
                    If String.IsNullOrEmpty(cellPhoneNumber) Then
                        foundPhone = phones.ItemByFilter(Function(x) x.TypeId = Enums.PhoneType.Other)
                        If foundPhone IsNot Nothing Then
                            If String.IsNullOrEmpty(foundPhone.Number) = False Then
                                If foundPhone.Number <> "(000)000-0000" Then
                                    cellPhoneNumber = foundPhone.Number
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            Return cellPhoneNumber
        End Function

        ''' <summary>
        ''' Name type 2 takes the Business-before-Home order and any other value takes the
        ''' Home-before-Business order. Both return String.Empty for a Nothing or empty collection.
        ''' </summary>
        Public Shared Function GetPhoneNumber(nameTypeId As Integer, phones As InsCollection(Of Phone)) As String
            Dim number As String = String.Empty
            If nameTypeId = 2 Then
                number = BaseDigitalPayment.GetCommercialNameMobilePhoneNumber(phones)
            Else
                number = BaseDigitalPayment.GetPersonalNameMobilePhoneNumber(phones)
            End If
            Return number
        End Function

        ''' <summary>
        ''' Takes the name type from the first of claimant, payee and third party that is not
        ''' Nothing, in that order. When all three are Nothing the result is the Integer default 0,
        ''' which GetPhoneNumber treats like any value other than 2.
        ''' </summary>
        Public Shared Function GetNameType(thirdParty As LossNotice.ThirdParty, claimPayee As Payee.Payee, claimant As Claimant.Claimant) As Integer
            Dim nameTypeId As Integer
            If claimant IsNot Nothing Then
                nameTypeId = claimant.Name.TypeId
            Else
                If claimPayee IsNot Nothing Then
                    nameTypeId = claimPayee.Name.TypeId
                Else
                    If thirdParty IsNot Nothing Then
                        nameTypeId = thirdParty.Name.TypeId
                    End If
                End If
            End If
            Return nameTypeId
        End Function

        Public Shared Function IsVendor(claimPayee As Payee.Payee, versionId As Integer) As Boolean
            ' A negative versionId counts as a vendor even with no payee, although GetIsVendor
            ' calls this only when a payee is given.
            If (claimPayee IsNot Nothing AndAlso claimPayee.Vendor = Enums.YesNo.Yes) OrElse versionId < 0 Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' When a payee is given, its vendor status decides. A third party alone, or no party at
        ''' all, gives False.
        ''' </summary>
        Public Shared Function GetIsVendor(thirdParty As LossNotice.ThirdParty, claimPayee As Payee.Payee, versionId As Integer) As Boolean
            Dim vendor As Boolean
            If claimPayee IsNot Nothing Then
                vendor = BaseDigitalPayment.IsVendor(claimPayee, versionId)
            Else
                If thirdParty IsNot Nothing Then
                    vendor = False
                End If
            End If
            Return vendor
        End Function

        ''' <summary>
        ''' Checks only vendors that have a payee: a ClaimPayeeSubTypeId of zero or less adds an
        ''' error naming the payee and returns False. Non-vendors and a Nothing payee return True
        ''' with no check.
        ''' </summary>
        Public Shared Function ValidVendorPayeeSubType(claimPayee As Payee.Payee, isVendor As Boolean, ByRef diamondValidation As DiamondValidation) As Boolean
            Dim isValid As Boolean = True
            If isVendor Then
                If claimPayee IsNot Nothing Then
                    If claimPayee.ClaimPayeeSubTypeId <= 0 Then
                        isValid = False
                        diamondValidation.AddError(String.Format("Digital Payment - Payee Type required when Opt-In is checked for {0}.", claimPayee.DisplayName))
                    End If
                End If
            End If
            Return isValid
        End Function

        ''' <summary>
        ''' Returns True only if diamondValidation holds no items after the checks, so items already
        ''' present before the call also make it return False. Errors are added, not thrown, so one
        ''' call can add several messages.
        ''' </summary>
        Public Shared Function Valid(digitalPayment As BaseDigitalPayment,
                                     thirdParty As LossNotice.ThirdParty,
                                     claimPayee As Payee.Payee,
                                     versionId As Integer,
                                     phones As InsCollection(Of Phone),
                                     emails As InsCollection(Of Email),
                                     interfaceTypeId As Integer,
                                     emailAndPhoneNotRequired As Boolean,
                                     showValidation As Boolean,
                                     ByRef diamondValidation As DiamondValidation) As Boolean
            If digitalPayment IsNot Nothing Then
                If digitalPayment.OptIn = True Then
                    ' Interface type 62 skips every check, including the vendor sub-type check.
                    If Not interfaceTypeId = 62 Then
                        '   Valid Vendor Payee Sub Type when Vendor.
                        Dim vendor As Boolean = BaseDigitalPayment.GetIsVendor(thirdParty, claimPayee, versionId)
                        ' The Boolean result is not used here; any failure reaches the caller only
                        ' through diamondValidation.
                        BaseDigitalPayment.ValidVendorPayeeSubType(claimPayee, vendor, diamondValidation)
                        ' When showValidation is False, only the vendor sub-type check above runs.
                        If showValidation Then
                            '   Valid Send E-Mail and Send Text not both false.
                            Dim nameTypeId As Integer = BaseDigitalPayment.GetNameType(thirdParty, claimPayee, Nothing)
                            ' Opting in with neither notification channel chosen is an error.
                            If digitalPayment.SendEmailNotification = False AndAlso digitalPayment.SendTextNotification = False Then
                                diamondValidation.AddError("Digital Payment - Preferred Notification Method required when Opt-In is checked.")
                            End If
                            ' These general contact checks use the fall-through lookups, so a
                            ' phone of any type meets the phone rule here.
                            If emailAndPhoneNotRequired = False Then
                                '   Get Phone by NameType
                                Dim number As String = BaseDigitalPayment.GetPhoneNumber(nameTypeId, phones)
                                '   Valid if Phone is entered.
                                If String.IsNullOrEmpty(number) Then
                                    diamondValidation.AddError("Digital Payment - Phone Number required for notifications.")
                                End If
                                '   Get EmailAddress by NameType
                                Dim address As String = BaseDigitalPayment.GetEmailAddress(vendor, nameTypeId, emails)
                                '   Valid if Email is entered.
                                If String.IsNullOrEmpty(address) Then
                                    diamondValidation.AddError("Digital Payment - E-Mail Address required for notifications.")
                                End If
                            End If
                            ' Text notifications need a cellular number. A record with only a home
                            ' phone passes the general phone check above but fails here, and this
                            ' check runs even when emailAndPhoneNotRequired is True.
                            If digitalPayment.SendTextNotification = True AndAlso String.IsNullOrEmpty(BaseDigitalPayment.GetCellPhoneNumber(phones)) Then
                                diamondValidation.AddError("Digital Payment - Cellular Phone Number required for text notifications.")
                            End If
                            ' This check also runs whatever emailAndPhoneNotRequired holds. When
                            ' that flag is False and no address is found, both this error and the
                            ' general email error are added.
                            If digitalPayment.SendEmailNotification = True AndAlso String.IsNullOrEmpty(BaseDigitalPayment.GetEmailAddress(vendor, nameTypeId, emails)) Then
                                diamondValidation.AddError("Digital Payment - E-Mail Address required for email notifications.")
                            End If
                        End If
                    End If
                End If
            End If
            Return Not diamondValidation.HasAnyItems()
        End Function


#End Region

#Region "Class Custom Serialization events"
        ''' <summary>
        ''' These serialization callbacks have empty bodies, so serializing and deserializing add no
        ''' extra steps.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class
End Namespace
