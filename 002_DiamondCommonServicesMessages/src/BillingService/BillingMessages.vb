' Defines the WCF message contracts for the billing service. Each nested namespace covers one
' operation and reuses the class names RequestData, ResponseData, Request and Response, so only
' the namespace tells the operations apart. RequestData and ResponseData are DataContract payloads
' whose private fields carry DataMember names. Request and Response are empty MessageContract
' classes: each binds the generic RequestBase or ResponseBase to its namespace's payload type and
' fixes the wrapper element name. Every data member sets EmitDefaultValue to False, so a member
' holding its type default (False, 0, Nothing) is left off the wire and reads back as that same
' default.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

'------------------------------------------------------------------------------------------
'Billing system Service Message contract definitions
'------------------------------------------------------------------------------------------

Namespace BillingService

    Namespace GetProcessNoticeInfo

        ''' <summary>
        ''' Response payload for GetProcessNoticeInfo. It gathers seven collections of billing and
        ''' policy entities in one message. Each collection's element type appears in the KnownType
        ''' list, so the serializer recognises all seven when it resolves this contract.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Policy.Policy))>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Account))>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.AccountReceivable))>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.FutureCash))>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.Invoice))>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Policy.Image))>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.PayPlanDetailData))>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            ''' <summary>
            ''' Because EmitDefaultValue is False, a Success of False is never written. A receiver
            ''' that finds no Success element gets False, so an explicit failure and an absent flag
            ''' look the same.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' The field initializer gives a freshly constructed response an empty collection ready
            ''' for Add. DataContractSerializer builds incoming objects without running constructors
            ''' or field initializers, so after deserialization a collection whose element was
            ''' absent from the message is Nothing rather than empty.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Policies", EmitDefaultValue:=False)> Private m_Policies As New InsCollection(Of Common.Objects.Policy.Policy)()
            <System.Runtime.Serialization.DataMember(Name:="Invoices", EmitDefaultValue:=False)> Private m_Invoices As New InsCollection(Of Common.Objects.Billing.Invoice)()
            <System.Runtime.Serialization.DataMember(Name:="FutureCashes", EmitDefaultValue:=False)> Private m_FutureCashes As New InsCollection(Of Common.Objects.Billing.FutureCash)()
            <System.Runtime.Serialization.DataMember(Name:="PayPlans", EmitDefaultValue:=False)> Private m_PayPlans As New InsCollection(Of Common.Objects.Billing.PayPlanDetailData)()
            ''' <summary>
            ''' Despite the singular name, this is a collection of Account objects, sent under the
            ''' element name Account.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Account", EmitDefaultValue:=False)> Private m_Account As New InsCollection(Of Common.Objects.Account)()
            <System.Runtime.Serialization.DataMember(Name:="AccountReceivable", EmitDefaultValue:=False)> Private m_AccountReceivable As New InsCollection(Of Common.Objects.Billing.AccountReceivable)()
            ''' <summary>
            ''' A collection of policy Image objects, sent under the singular element name
            ''' PolicyImage.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As New InsCollection(Of Common.Objects.Policy.Image)()

            ''' <summary>
            ''' Plain read-write flag; the service sets it, and its value on the wire follows the
            ''' EmitDefaultValue rule on the field.
            ''' </summary>
            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            ''' <summary>
            ''' Read-only: callers fill the existing collection in place instead of replacing it.
            ''' The instance created by the field initializer is therefore the one the serializer
            ''' writes from the private field.
            ''' </summary>
            Public ReadOnly Property Policies As InsCollection(Of Common.Objects.Policy.Policy)
                Get
                    Return Me.m_Policies
                End Get
            End Property

            Public ReadOnly Property Invoices As InsCollection(Of Common.Objects.Billing.Invoice)
                Get
                    Return Me.m_Invoices
                End Get
            End Property

            Public ReadOnly Property FutureCashes As InsCollection(Of Common.Objects.Billing.FutureCash)
                Get
                    Return Me.m_FutureCashes
                End Get
            End Property

            Public ReadOnly Property PayPlans As InsCollection(Of Common.Objects.Billing.PayPlanDetailData)
                Get
                    Return Me.m_PayPlans
                End Get
            End Property

            Public ReadOnly Property Account As InsCollection(Of Common.Objects.Account)
                Get
                    Return Me.m_Account
                End Get
            End Property

            Public ReadOnly Property AccountReceivable As InsCollection(Of Common.Objects.Billing.AccountReceivable)
                Get
                    Return Me.m_AccountReceivable
                End Get
            End Property

            Public ReadOnly Property PolicyImage As InsCollection(Of Common.Objects.Policy.Image)
                Get
                    Return Me.m_PolicyImage
                End Get
            End Property

        End Class

        ''' <summary>
        ''' The class body is empty, so every message member comes from RequestBase, typed to this
        ''' namespace's RequestData. WrapperName fixes the body wrapper element as
        ''' GetProcessNoticeInfo.Request, and both client and service must agree on that name.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="GetProcessNoticeInfo.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.GetProcessNoticeInfo.RequestData)

        End Class

        ''' <summary>
        ''' Same pattern as the request: ResponseBase is typed to the ResponseData above, and the
        ''' wrapper element is named GetProcessNoticeInfo.Response.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="GetProcessNoticeInfo.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.GetProcessNoticeInfo.ResponseData)

        End Class

    End Namespace

    Namespace GetRenewalOfferInfo

        ''' <summary>
        ''' Request payload for GetRenewalOfferInfo; the only input is a policy identifier.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            ''' <summary>
            ''' A PolicyId of 0 is the Integer default, so it is omitted on the wire and the service
            ''' reads it back as 0.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

            ''' <summary>
            ''' The Policy ID.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property PolicyId As Integer
                Get
                    Return Me.m_PolicyId
                End Get
                Set(value As Integer)
                    Me.m_PolicyId = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' KnownType registers RenewalOffer for the single offer member below.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Policy.RenewalOffer))>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' Has no initializer, so the field stays Nothing until the service assigns an offer. A
            ''' Nothing value is not written, and the client then reads RenewalOffer as Nothing.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="RenewalOffer", EmitDefaultValue:=False)> Private m_RenewalOffer As Common.Objects.Policy.RenewalOffer

            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            ''' <summary>
            ''' Unlike the read-only collection properties elsewhere, this has a setter, so the
            ''' whole offer object is replaced rather than filled in.
            ''' </summary>
            Public Property RenewalOffer As Common.Objects.Policy.RenewalOffer
                Get
                    Return Me.m_RenewalOffer
                End Get
                Set(value As Common.Objects.Policy.RenewalOffer)
                    Me.m_RenewalOffer = value
                End Set
            End Property

            ''' <summary>
            ''' Declared after the properties, which does not affect the contract because no Order
            ''' is given. DataContractSerializer then writes members alphabetically: FutureAmount,
            ''' RenewalOffer, Success. An amount of 0 is omitted and reads back as 0, so no amount
            ''' and a zero amount cannot be told apart.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="FutureAmount", EmitDefaultValue:=False)> Private m_FutureAmount As Decimal

            Public Property FutureAmount As Decimal
                Get
                    Return Me.m_FutureAmount
                End Get
                Set(value As Decimal)
                    Me.m_FutureAmount = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Empty wrapper: the request members come from RequestBase typed to
        ''' GetRenewalOfferInfo.RequestData, under the wrapper name GetRenewalOfferInfo.Request.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="GetRenewalOfferInfo.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.GetRenewalOfferInfo.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="GetRenewalOfferInfo.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.GetRenewalOfferInfo.ResponseData)

        End Class

    End Namespace

    Namespace GetRollFutureCashInfo

        ''' <summary>
        ''' Request payload for GetRollFutureCashInfo. It pairs the policy with a reference date
        ''' supplied by the caller instead of taking one on the service side.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            ''' <summary>
            ''' PolicyId of 0 is dropped from the message and read back as 0 by the service.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
            ''' <summary>
            ''' Carried as InsDateTime rather than Date. An unset field holds that type's default,
            ''' and under EmitDefaultValue False a default value is not written.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="SysDate", EmitDefaultValue:=False)> Private m_SysDate As InsDateTime

            ''' <summary>
            ''' Policy ID
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property PolicyId As Integer
                Get
                    Return Me.m_PolicyId
                End Get
                Set(value As Integer)
                    Me.m_PolicyId = value
                End Set
            End Property

            ''' <summary>
            ''' The System Date
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property SysDate As InsDateTime
                Get
                    Return Me.m_SysDate
                End Get
                Set(value As InsDateTime)
                    Me.m_SysDate = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Response payload for GetRollFutureCashInfo. KnownType registers FutureCash, the element
        ''' type of the only collection.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.FutureCash))>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' Initialised empty for the service to fill through the read-only property. After
            ''' deserialization it is Nothing if the element was missing from the message.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="FutureCashes", EmitDefaultValue:=False)> Private m_FutureCashes As New InsCollection(Of Common.Objects.Billing.FutureCash)()

            ''' <summary>
            ''' Success.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            ''' <summary>
            ''' The list of future cash.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property FutureCashes As InsCollection(Of Common.Objects.Billing.FutureCash)
                Get
                    Return Me.m_FutureCashes
                End Get
            End Property

        End Class

        ''' <summary>
        ''' The Request and Response wrappers below follow the shared pattern, named
        ''' GetRollFutureCashInfo.Request and GetRollFutureCashInfo.Response.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="GetRollFutureCashInfo.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.GetRollFutureCashInfo.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="GetRollFutureCashInfo.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.GetRollFutureCashInfo.ResponseData)

        End Class

    End Namespace

    Namespace GetRollInstallmentBillingInfo

        ''' <summary>
        ''' Request payload for GetRollInstallmentBillingInfo. The operation takes only a cutoff
        ''' date and no policy identifier, so its scope is set by the date alone.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            ''' <summary>
            ''' Date is a structure whose default is Date.MinValue, 1/1/0001 12:00:00 AM. An EndDate
            ''' that is never set is omitted from the message, and the service reads Date.MinValue.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="EndDate", EmitDefaultValue:=False)> Private m_EndDate As Date

            Public Property EndDate As Date
                Get
                    Return Me.m_EndDate
                End Get
                Set(value As Date)
                    Me.m_EndDate = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Response payload returning the policies found for the roll; KnownType registers Policy
        ''' for the collection below.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Policy.Policy))>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' Starts empty when built with New. The service adds policies through the read-only
            ''' Policies property.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Policies", EmitDefaultValue:=False)> Private m_Policies As New InsCollection(Of Common.Objects.Policy.Policy)()

            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            Public ReadOnly Property Policies As InsCollection(Of Common.Objects.Policy.Policy)
                Get
                    Return Me.m_Policies
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Wrapper names GetRollInstallmentBillingInfo.Request and
        ''' GetRollInstallmentBillingInfo.Response set the message body element names for this
        ''' operation.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="GetRollInstallmentBillingInfo.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.GetRollInstallmentBillingInfo.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="GetRollInstallmentBillingInfo.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.GetRollInstallmentBillingInfo.ResponseData)

        End Class

    End Namespace

    Namespace GetUnappliedCash

        ''' <summary>
        ''' Request payload for GetUnappliedCash, keyed by a single policy.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

            Public Property PolicyId As Integer
                Get
                    Return Me.m_PolicyId
                End Get
                Set(value As Integer)
                    Me.m_PolicyId = value
                End Set
            End Property


        End Class

        <System.Runtime.Serialization.DataContract()>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' A Decimal amount. For example, 12.50 is written as an element, while 0 is omitted
            ''' and reads back as 0, so a zero balance and a missing value arrive the same way.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="UnappliedCash", EmitDefaultValue:=False)> Private m_UnappliedCash As Decimal

            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            ''' <summary>
            ''' Settable scalar: the service assigns the computed amount directly.
            ''' </summary>
            Public Property UnappliedCash As Decimal
                Get
                    Return Me.m_UnappliedCash
                End Get
                Set(value As Decimal)
                    Me.m_UnappliedCash = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' The body is inherited from RequestBase typed to GetUnappliedCash.RequestData, and the
        ''' wrapper is named GetUnappliedCash.Request.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="GetUnappliedCash.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.GetUnappliedCash.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="GetUnappliedCash.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.GetUnappliedCash.ResponseData)

        End Class

    End Namespace

    Namespace GetUpdateNoticeInfo

        ''' <summary>
        ''' Request payload for GetUpdateNoticeInfo. It combines the policy with the kind of billing
        ''' notice being asked about.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
            ''' <summary>
            ''' The enum is serialized through its DataMember like the other fields. The enum value
            ''' whose underlying number is 0, which is also the default, is omitted and reads back
            ''' as that same value.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)> Private m_BillingNoticeTypeId As Enums.Billing.BillingNoticeType

            Public Property PolicyId As Integer
                Get
                    Return Me.m_PolicyId
                End Get
                Set(value As Integer)
                    Me.m_PolicyId = value
                End Set
            End Property


            Public Property BillingNoticeTypeId As Enums.Billing.BillingNoticeType
                Get
                    Return Me.m_BillingNoticeTypeId
                End Get
                Set(value As Enums.Billing.BillingNoticeType)
                    Me.m_BillingNoticeTypeId = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Response payload listing billing notices. KnownType registers Notice, the element type
        ''' of the collection below.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.Notice))>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' Empty collection on construction, filled in place by the service. An empty
            ''' collection is still written, because only Nothing counts as the default here.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="Notices", EmitDefaultValue:=False)> Private m_Notices As New InsCollection(Of Common.Objects.Billing.Notice)()

            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            Public ReadOnly Property Notices As InsCollection(Of Common.Objects.Billing.Notice)
                Get
                    Return Me.m_Notices
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Standard empty wrappers follow; the wrapper names GetUpdateNoticeInfo.Request and
        ''' GetUpdateNoticeInfo.Response bind the message bodies.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="GetUpdateNoticeInfo.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.GetUpdateNoticeInfo.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="GetUpdateNoticeInfo.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.GetUpdateNoticeInfo.ResponseData)

        End Class

    End Namespace

    Namespace HasPolicyHadCashApplied

        ''' <summary>
        ''' Request payload for HasPolicyHadCashApplied, keyed by policy.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

            Public Property PolicyId As Integer
                Get
                    Return Me.m_PolicyId
                End Get
                Set(value As Integer)
                    Me.m_PolicyId = value
                End Set
            End Property


        End Class

        ''' <summary>
        ''' Response payload with two flags: whether the call succeeded, and the yes-or-no answer.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' When both this and Success are False, neither element is written, and the message
            ''' body holds no members of this payload. The receiver still reads both as False.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="HasCashApplied", EmitDefaultValue:=False)> Private m_HasCashApplied As Boolean

            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            Public Property HasCashApplied As Boolean
                Get
                    Return Me.m_HasCashApplied
                End Get
                Set(value As Boolean)
                    Me.m_HasCashApplied = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Wrappers named HasPolicyHadCashApplied.Request and HasPolicyHadCashApplied.Response;
        ''' both bodies come from the generic bases.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="HasPolicyHadCashApplied.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.HasPolicyHadCashApplied.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="HasPolicyHadCashApplied.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.HasPolicyHadCashApplied.ResponseData)

        End Class

    End Namespace

    Namespace IsPolicyInLegalCancellationNotice

        ''' <summary>
        ''' Request payload for IsPolicyInLegalCancellationNotice, keyed by policy.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

            Public Property PolicyId As Integer
                Get
                    Return Me.m_PolicyId
                End Get
                Set(value As Integer)
                    Me.m_PolicyId = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Response payload pairing Success with the answer flag. Read the answer together with
        ''' Success, because a False answer is also what an absent element yields.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' Sent only when True; a False answer is omitted and read back as False.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="IsInLegalCancellationNotice", EmitDefaultValue:=False)> Private m_IsInLegalCancellationNotice As Boolean

            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            Public Property IsInLegalCancellationNotice As Boolean
                Get
                    Return Me.m_IsInLegalCancellationNotice
                End Get
                Set(value As Boolean)
                    Me.m_IsInLegalCancellationNotice = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Wrapper names IsPolicyInLegalCancellationNotice.Request and
        ''' IsPolicyInLegalCancellationNotice.Response identify this operation's message bodies.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="IsPolicyInLegalCancellationNotice.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.IsPolicyInLegalCancellationNotice.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="IsPolicyInLegalCancellationNotice.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.IsPolicyInLegalCancellationNotice.ResponseData)

        End Class

    End Namespace

    Namespace IsPolicyInMultiPolicyBillingAccount

        ''' <summary>
        ''' Request payload for IsPolicyInMultiPolicyBillingAccount, keyed by policy.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

            Public Property PolicyId As Integer
                Get
                    Return Me.m_PolicyId
                End Get
                Set(value As Integer)
                    Me.m_PolicyId = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Response payload: Success plus a single answer flag, following the same omission rule
        ''' for False values.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' A True value is written; False is omitted and reconstructed as False on the
            ''' receiving side.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="IsInMultiPolicyBillingAccount", EmitDefaultValue:=False)> Private m_IsInMultiPolicyBillingAccount As Boolean

            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            Public Property IsInMultiPolicyBillingAccount As Boolean
                Get
                    Return Me.m_IsInMultiPolicyBillingAccount
                End Get
                Set(value As Boolean)
                    Me.m_IsInMultiPolicyBillingAccount = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Wrapper names IsPolicyInMultiPolicyBillingAccount.Request and
        ''' IsPolicyInMultiPolicyBillingAccount.Response; the members come from the generic base
        ''' types.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="IsPolicyInMultiPolicyBillingAccount.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.IsPolicyInMultiPolicyBillingAccount.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="IsPolicyInMultiPolicyBillingAccount.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.IsPolicyInMultiPolicyBillingAccount.ResponseData)

        End Class

    End Namespace

    Namespace LoadBillingAccountCashDetail

        ''' <summary>
        ''' Request payload for LoadBillingAccountCashDetail. It identifies a cash record by its id
        ''' together with its cash type, so both values travel with the request.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            <System.Runtime.Serialization.DataMember(Name:="BillingAccountCashId", EmitDefaultValue:=False)> Private m_BillingAccountCashId As Integer
            ''' <summary>
            ''' An enum member: its default value is omitted under EmitDefaultValue False and comes
            ''' back as that same default.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)> Private m_BillingCashTypeId As Enums.Billing.BillingCashType

            ''' <summary>
            ''' The BillingAccountCash ID
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property BillingAccountCashId As Integer
                Get
                    Return Me.m_BillingAccountCashId
                End Get
                Set(value As Integer)
                    Me.m_BillingAccountCashId = value
                End Set
            End Property

            ''' <summary>
            ''' The Billing Cash Type ID
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property BillingCashTypeId As Enums.Billing.BillingCashType
                Get
                    Return Me.m_BillingCashTypeId
                End Get
                Set(value As Enums.Billing.BillingCashType)
                    Me.m_BillingCashTypeId = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Response payload carrying cash records and their detail lines. KnownType registers both
        ''' Cash and CashDetail for the two collections.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.Cash))>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.CashDetail))>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' The DataMember Name fixes the wire element as AccountCashes, independent of the
            ''' field name m_Cashes. The private field can be renamed without changing the contract,
            ''' but changing Name changes what clients must send and read.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="AccountCashes", EmitDefaultValue:=False)> Private m_Cashes As New InsCollection(Of Common.Objects.Billing.Cash)()
            ''' <summary>
            ''' Sent as AccountCashDetails; like the other collection, it starts empty and is filled
            ''' in place through its read-only property.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="AccountCashDetails", EmitDefaultValue:=False)> Private m_CashDetails As New InsCollection(Of Common.Objects.Billing.CashDetail)()

            ''' <summary>
            ''' Success.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property

            ''' <summary>
            ''' The list of Cash.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property AccountCashes As InsCollection(Of Common.Objects.Billing.Cash)
                Get
                    Return Me.m_Cashes
                End Get
            End Property

            ''' <summary>
            ''' The list of CashDetail.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property AccountCashDetails As InsCollection(Of Common.Objects.Billing.CashDetail)
                Get
                    Return Me.m_CashDetails
                End Get
            End Property

        End Class

        ''' <summary>
        ''' The request wrapper is named LoadBillingAccountCashDetail.Request; its body comes from
        ''' RequestBase typed to this namespace's RequestData.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="LoadBillingAccountCashDetail.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.LoadBillingAccountCashDetail.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="LoadBillingAccountCashDetail.Request")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.LoadBillingAccountCashDetail.ResponseData)

        End Class

    End Namespace

    Namespace LoadAllOpenBillingAccountInvoices

        ''' <summary>
        ''' Request payload for LoadAllOpenBillingAccountInvoices. It is keyed by billing account
        ''' rather than by policy.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            ''' <summary>
            ''' A BillingAccountId of 0 is omitted and read back as 0 by the service.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Integer

            ''' <summary>
            ''' The BillingAccount ID
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property BillingAccountId As Integer
                Get
                    Return Me.m_BillingAccountId
                End Get
                Set(value As Integer)
                    Me.m_BillingAccountId = value
                End Set
            End Property
        End Class


        ''' <summary>
        ''' Response payload listing invoices for the account. KnownType registers
        ''' BillingAccountInvoice for the collection below.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.BillingAccountInvoice))>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
            ''' <summary>
            ''' Empty on construction. The service adds each invoice through the read-only
            ''' BillingAccountInvoices property, and the serializer writes this same instance.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingAccountInvoices", EmitDefaultValue:=False)> Private m_BillingAccountInvoices As New InsCollection(Of Common.Objects.Billing.BillingAccountInvoice)()

            ''' <summary>
            ''' Success.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property Success As Boolean
                Get
                    Return Me.m_Success
                End Get
                Set(value As Boolean)
                    Me.m_Success = value
                End Set
            End Property


            ''' <summary>
            ''' The list of BillingAccountInvoice.
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property BillingAccountInvoices As InsCollection(Of Common.Objects.Billing.BillingAccountInvoice)
                Get
                    Return Me.m_BillingAccountInvoices
                End Get
            End Property

        End Class


        ''' <summary>
        ''' Wrapper names LoadAllOpenBillingAccountInvoices.Request and
        ''' LoadAllOpenBillingAccountInvoices.Response frame this operation's message bodies.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="LoadAllOpenBillingAccountInvoices.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.LoadAllOpenBillingAccountInvoices.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="LoadAllOpenBillingAccountInvoices.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.LoadAllOpenBillingAccountInvoices.ResponseData)

        End Class

    End Namespace

    Namespace LoadSingleBillingPayPlan

        ''' <summary>
        ''' Request payload for LoadSingleBillingPayPlan. Its identifier is a Long, unlike the
        ''' Integer keys used by most other requests here.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            ''' <summary>
            ''' The Long default 0 is omitted on the wire and read back as 0.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingPayPlanID", EmitDefaultValue:=False)> Private m_BillingPayPlanID As Long

            Public Property BillingPayPlanID As Long
                Get
                    Return Me.m_BillingPayPlanID
                End Get
                Set(value As Long)
                    Me.m_BillingPayPlanID = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Response payload holding pay plan detail rows, with no Success member. KnownType
        ''' registers PayPlanDetailData for the collection.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.PayPlanDetailData))>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            ''' <summary>
            ''' Has no initializer, unlike the read-only collections above. It is Nothing until
            ''' assigned through the setter, and while Nothing it is not written, so the client also
            ''' reads Nothing.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingPayPlan", EmitDefaultValue:=False)> Private m_BillingPayPlan As InsCollection(Of Common.Objects.Billing.PayPlanDetailData)

            ''' <summary>
            ''' Settable, so the service can assign a whole collection rather than adding to an
            ''' existing one.
            ''' </summary>
            Public Property BillingPayPlan As InsCollection(Of Common.Objects.Billing.PayPlanDetailData)
                Get
                    Return Me.m_BillingPayPlan
                End Get
                Set(value As InsCollection(Of Common.Objects.Billing.PayPlanDetailData))
                    Me.m_BillingPayPlan = value
                End Set
            End Property

            ''' <summary>
            ''' Marked OnSerializing, so DataContractSerializer calls it with the streaming context
            ''' just before this object's members are written.
            ''' </summary>
            <System.Runtime.Serialization.OnSerializing()>
            Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            End Sub

            ''' <summary>
            ''' Marked OnSerialized, so the serializer calls it right after this object's members
            ''' have been written.
            ''' </summary>
            <System.Runtime.Serialization.OnSerialized()>
            Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            End Sub

            ''' <summary>
            ''' Marked OnDeserialized, so the serializer calls it after all members have been read
            ''' into a new instance. That is the point at which field initializers, which
            ''' deserialization skips, could be compensated for.
            ''' </summary>
            <System.Runtime.Serialization.OnDeserialized()>
            Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            End Sub
        End Class

        ''' <summary>
        ''' Wrapper names LoadSingleBillingPayPlan.Request and LoadSingleBillingPayPlan.Response;
        ''' the message bodies come from the generic bases typed to this namespace's payloads.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="LoadSingleBillingPayPlan.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.LoadSingleBillingPayPlan.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="LoadSingleBillingPayPlan.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.LoadSingleBillingPayPlan.ResponseData)

        End Class

    End Namespace

    Namespace LoadSingleBillingPayPlanInstallment

        ''' <summary>
        ''' Request payload for LoadSingleBillingPayPlanInstallment. An installment is located by
        ''' its plan id together with its installment number, both Long.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            ''' <summary>
            ''' An installment number of 0 is omitted and read back as 0, the same as if it were
            ''' never set.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingPayPlanInstallmentNum", EmitDefaultValue:=False)> Private m_BillingPayPlanInstallmentNum As Long
            <System.Runtime.Serialization.DataMember(Name:="BillingPayPlanID", EmitDefaultValue:=False)> Private m_BillingPayPlanID As Long

            Public Property BillingPayPlanInstallmentNum As Long
                Get
                    Return Me.m_BillingPayPlanInstallmentNum
                End Get
                Set(value As Long)
                    Me.m_BillingPayPlanInstallmentNum = value
                End Set
            End Property

            Public Property BillingPayPlanID As Long
                Get
                    Return Me.m_BillingPayPlanID
                End Get
                Set(value As Long)
                    Me.m_BillingPayPlanID = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Response payload with a single installment object and no Success flag. No KnownType is
        ''' listed, because PayPlanInstallment is the declared type of its member and is therefore
        ''' already part of the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        Public Class ResponseData
            Inherits Messages.ResponseDataBase

            ''' <summary>
            ''' Initialised with New, so a newly built response holds an empty installment rather
            ''' than Nothing, and that non-Nothing object is written. After deserialization the
            ''' field is Nothing if the element was absent.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingPayPlanInstallment", EmitDefaultValue:=False)> Private m_BillingPayPlanInstallment As New Common.Objects.Billing.PayPlanInstallment()

            Public Property BillingPayPlanInstallment As Common.Objects.Billing.PayPlanInstallment
                Get
                    Return Me.m_BillingPayPlanInstallment
                End Get
                Set(value As Common.Objects.Billing.PayPlanInstallment)
                    Me.m_BillingPayPlanInstallment = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Wrapper names LoadSingleBillingPayPlanInstallment.Request and
        ''' LoadSingleBillingPayPlanInstallment.Response frame this operation's messages.
        ''' </summary>
        <System.ServiceModel.MessageContract(WrapperName:="LoadSingleBillingPayPlanInstallment.Request")>
        Public Class Request
            Inherits Messages.RequestBase(Of Messages.BillingService.LoadSingleBillingPayPlanInstallment.RequestData)

        End Class

        <System.ServiceModel.MessageContract(WrapperName:="LoadSingleBillingPayPlanInstallment.Response")>
        Public Class Response
            Inherits Messages.ResponseBase(Of Messages.BillingService.LoadSingleBillingPayPlanInstallment.ResponseData)

        End Class

    End Namespace

    Namespace PrintInvoice
        ''' <summary>
        ''' Request payload for PrintInvoice. It carries a billing BusinessData object together with
        ''' a general transaction type and a billing-specific transaction type. KnownType registers
        ''' BusinessData for the object member.
        ''' </summary>
        <System.Runtime.Serialization.DataContract()>
        <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Billing.BusinessData))>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            ''' <summary>
            ''' Has no initializer. It is Nothing until the setter runs, and while Nothing it is not
            ''' sent.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BusinessData", EmitDefaultValue:=False)> Private m_BusinessData As Common.Objects.Billing.BusinessData
            ''' <summary>
            ''' Typed by the general TransType enum, distinct from the billing transaction type
            ''' below. Its default value is omitted from the message.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Private m_TransTypeId As Common.Enums.TransType
            ''' <summary>
            ''' Typed by the billing-specific transaction enum; the value whose underlying number is
            ''' 0 is omitted and arrives as that same default.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="BillingTransactionTypeId", EmitDefaultValue:=False)> Private m_BillingTransactionTypeId As Common.Enums.Billing.BillingTransactionType

            Public Property BusinessData() As Common.Objects.Billing.BusinessData
                Get
                    Return Me.m_BusinessData
                End Get
                Set(ByVal value As Common.Objects.Billing.BusinessData)
                    m_BusinessData = value
                End Set
            End Property

            Public Property TransTypeId As Common.Enums.TransType
                Get
                    Return Me.m_TransTypeId
                End Get
                Set(ByVal value As Common.Enums.TransType)
                    Me.m_TransTypeId = value
                End Set
            End Property

            Public Property BillingTransactionTypeId As Common.Enums.Billing.BillingTransactionType
                Get
                    Return Me.m_BillingTransactionTypeId
                End Get
                Set(value As Common.Enums.Billing.BillingTransactionType)
                    Me.m_BillingTransactionTypeId = value
                End Set
            End Property
        End Class
    End Namespace

End Namespace
