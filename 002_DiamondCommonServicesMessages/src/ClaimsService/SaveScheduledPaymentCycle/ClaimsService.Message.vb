' Defines the WCF request and response messages for several claims service operations: scheduled
' payment cycles, the policy image used for claim forms, claims listed by user or by policy
' number, and claims dashboard templates and controls. Each operation has its own namespace with
' four classes. RequestData and ResponseData are data contracts that carry the operation's fields,
' and Request and Response are message contracts that wrap them through the generic RequestBase
' and ResponseBase types. Every data member uses EmitDefaultValue False, so zero, False and
' Nothing values are left out of the payload and read back as the type's default when absent. Some
' response getters create an empty object or collection when the field is Nothing, so callers of
' those properties never see Nothing.
Imports System.ServiceModel
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization

#Region "SaveScheduledPaymentCycle"
Namespace ClaimsService.SaveScheduledPaymentCycle
    ''' <summary>
    ''' Input for saving one scheduled payment cycle: the cycle itself plus amounts, wage and
    ''' calendar flags sent alongside it.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' When Cycle is Nothing the member is omitted entirely, so the receiver sees Nothing
        ''' rather than an empty cycle; unlike the load responses further down, this getter does not
        ''' create one.
        ''' </summary>
        <DataMember(Name:="Cycle", EmitDefaultValue:=False)> Private m_Cycle As Objects.Claims.ScheduledPaymentCycle
        Public Property Cycle As Objects.Claims.ScheduledPaymentCycle
            Get
                ' Assigning to the property name sets the getter's return value, so this behaves
                ' the same as Return m_Cycle.
                Cycle = m_Cycle
            End Get
            Set(value As Objects.Claims.ScheduledPaymentCycle)
                m_Cycle = value
            End Set
        End Property

        ''' <summary>
        ''' An enum member equal to its underlying zero value counts as the default and is not sent;
        ''' a receiver that gets no SaveAttempt element reads the zero member.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> Private m_SaveAttempt As Enums.Claims.SaveAttempt
        Public Property SaveAttempt As Enums.Claims.SaveAttempt
            Get
                SaveAttempt = m_SaveAttempt
            End Get
            Set(value As Enums.Claims.SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        ''' <summary>
        ''' Both amount fields are sent only when nonzero. An original estimate of 0 and an omitted
        ''' one arrive identically, as 0D.
        ''' </summary>
        <DataMember(Name:="OriginalEstimatedTotalAmount", EmitDefaultValue:=False)> Private m_OriginalEstimatedTotalAmount As Decimal
        Public Property OriginalEstimatedTotalAmount As Decimal
            Get
                OriginalEstimatedTotalAmount = m_OriginalEstimatedTotalAmount
            End Get
            Set(value As Decimal)
                m_OriginalEstimatedTotalAmount = value
            End Set
        End Property

        <DataMember(Name:="EstimatedTotalAmount", EmitDefaultValue:=False)> Private m_EstimatedTotalAmount As Decimal
        Public Property EstimatedTotalAmount As Decimal
            Get
                EstimatedTotalAmount = m_EstimatedTotalAmount
            End Get
            Set(value As Decimal)
                m_EstimatedTotalAmount = value
            End Set
        End Property


        ''' <summary>
        ''' From here the backing fields are Protected and the setters go through the base class's
        ''' SetFieldValue with the property name, rather than assigning the field directly as the
        ''' properties above do.
        ''' </summary>
        <DataMember(Name:="AverageWeeklyWage", EmitDefaultValue:=False)> Protected m_AverageWeeklyWage As Decimal
        Public Property AverageWeeklyWage As Decimal
            Get
                Return m_AverageWeeklyWage
            End Get
            Set(value As Decimal)
                ' The field is passed together with the new value and NameOf(AverageWeeklyWage),
                ' so the base routine decides how the stored value changes. Renaming the property
                ' changes the string it receives.
                SetFieldValue(m_AverageWeeklyWage, value, NameOf(AverageWeeklyWage), False)
            End Set
        End Property
        ''' <summary>
        ''' The wire name starts with a lowercase letter and must match the same spelling on the
        ''' other side of the contract. A False flag is omitted and reads back as False.
        ''' </summary>
        <DataMember(Name:="paymentInFebruary", EmitDefaultValue:=False)> Protected m_paymentInFebruary As Boolean
        Public Property paymentInFebruary As Boolean
            Get
                Return m_paymentInFebruary
            End Get
            Set(value As Boolean)
                SetFieldValue(m_paymentInFebruary, value, NameOf(paymentInFebruary), False)
            End Set
        End Property

        ''' <summary>
        ''' Like paymentInFebruary, this flag travels only when True.
        ''' </summary>
        <DataMember(Name:="paymentOnLeapDay", EmitDefaultValue:=False)> Protected m_paymentOnLeapDay As Boolean
        Public Property paymentOnLeapDay As Boolean
            Get
                Return m_paymentOnLeapDay
            End Get
            Set(value As Boolean)
                SetFieldValue(m_paymentOnLeapDay, value, NameOf(paymentOnLeapDay), False)
            End Set
        End Property

        ''' <summary>
        ''' A VersionId of 0 is not serialized, so the receiver cannot tell an explicit 0 from a
        ''' missing value.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VersionId, value, NameOf(VersionId), False)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Carries the cycle back after the save. KnownType registers ScheduledPaymentCycle with the
    ''' serializer for this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Claims.ScheduledPaymentCycle))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' If the service leaves Cycle as Nothing, the element is omitted and the client reads
        ''' Nothing. This getter does not create a default.
        ''' </summary>
        <DataMember(Name:="Cycle", EmitDefaultValue:=False)> Private m_Cycle As Objects.Claims.ScheduledPaymentCycle
        Public Property Cycle As Objects.Claims.ScheduledPaymentCycle
            Get
                Return m_Cycle
            End Get
            Set(value As Objects.Claims.ScheduledPaymentCycle)
                m_Cycle = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' WrapperName fixes the SOAP wrapper element name. The Request class adds nothing beyond
    ''' RequestBase typed to this namespace's RequestData.
    ''' </summary>
    <MessageContract(WrapperName:="SaveScheduledPaymentCycle.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response wraps this namespace's ResponseData the same way, under the matching wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="SaveScheduledPaymentCycle.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region

#Region "LoadScheduledPaymentCycleTransactions"

Namespace ClaimsService.LoadScheduledPaymentCycleTransactions
    ''' <summary>
    ''' Identifies the payment cycle whose transactions should be loaded.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An Id of 0 is omitted from the message, and the receiver reads 0.
        ''' </summary>
        <DataMember(Name:="ClaimScheduledPaymentCycleId", EmitDefaultValue:=False)> Private m_ClaimScheduledPaymentCycleId As Integer
        Public Property ClaimScheduledPaymentCycleId As Integer
            Get
                Return m_ClaimScheduledPaymentCycleId
            End Get
            Set(value As Integer)
                m_ClaimScheduledPaymentCycleId = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' KnownType lets the serializer accept Transaction instances inside the Transactions
    ''' collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Claims.Transaction.Transaction))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' No lazy creation here: a response with no transactions may deserialize with Transactions
        ''' as Nothing, so callers should check before enumerating.
        ''' </summary>
        <DataMember(Name:="Transactions", EmitDefaultValue:=False)> Private m_Transactions As Objects.InsCollection(Of Objects.Claims.Transaction.Transaction)
        Public Property Transactions As Objects.InsCollection(Of Objects.Claims.Transaction.Transaction)
            Get
                Transactions = m_Transactions
            End Get
            Set(value As Objects.InsCollection(Of Objects.Claims.Transaction.Transaction))
                m_Transactions = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these three hooks around writing and after reading. Their bodies
        ''' are empty, so the fields go out and come in exactly as stored.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadScheduledPaymentCycleTransactions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadScheduledPaymentCycleTransactions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
#End Region

#Region "DeleteScheduledPaymentCycle"
Namespace ClaimsService.DeleteScheduledPaymentCycle
    ''' <summary>
    ''' Request for deleting a payment cycle by Id.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Same rule as the other Id fields: 0 is not sent.
        ''' </summary>
        <DataMember(Name:="ClaimScheduledPaymentCycleId", EmitDefaultValue:=False)> Private m_ClaimScheduledPaymentCycleId As Integer
        Public Property ClaimScheduledPaymentCycleId As Integer
            Get
                Return m_ClaimScheduledPaymentCycleId
            End Get
            Set(value As Integer)
                m_ClaimScheduledPaymentCycleId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.ScheduledPaymentCycle))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Because False is the default and is omitted, a failed delete and a response without the
        ''' flag both read as Success = False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteScheduledPaymentCycle.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteScheduledPaymentCycle.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region


#Region "LoadScheduledPaymentCycle"
Namespace ClaimsService.LoadScheduledPaymentCycle
    ''' <summary>
    ''' Request for loading a single payment cycle by its Id.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimScheduledPaymentCycleId", EmitDefaultValue:=False)> Private m_ClaimScheduledPaymentCycleId As Integer
        Public Property ClaimScheduledPaymentCycleId As Integer
            Get
                Return m_ClaimScheduledPaymentCycleId
            End Get
            Set(value As Integer)
                m_ClaimScheduledPaymentCycleId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Backing field for the loaded cycle. It may be Nothing after deserialization when the
        ''' service sent no cycle.
        ''' </summary>
        <DataMember(Name:="Cycle", EmitDefaultValue:=False)> Private m_Cycle As Objects.Claims.ScheduledPaymentCycle
        Public Property Cycle As Objects.Claims.ScheduledPaymentCycle
            Get
                ' Reading Cycle on a Nothing field stores a new empty cycle. If a response is read
                ' this way before it is serialized, that empty cycle becomes non-Nothing and is
                ' written out.
                If m_Cycle Is Nothing Then m_Cycle = New Objects.Claims.ScheduledPaymentCycle
                Return m_Cycle
            End Get
            Set(value As Objects.Claims.ScheduledPaymentCycle)
                m_Cycle = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadScheduledPaymentCycle.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadScheduledPaymentCycle.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
#End Region


#Region "LoadScheduledPaymentCycleList"

Namespace ClaimsService.LoadScheduledPaymentCycleList
    ''' <summary>
    ''' Cycles are looked up by claim control Id and claimant number together.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        ''' <summary>
        ''' A ClaimantNum of 0 is omitted and reads back as 0, the same as an unset claimant.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Both KnownType entries match the element types of the two collections below.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Claims.ScheduledPaymentCycle))>
    <KnownType(GetType(Objects.Claims.ClaimControl.DetailTreeFeatureItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Cycles", EmitDefaultValue:=False)> Private m_Cycles As Objects.InsCollection(Of Objects.Claims.ScheduledPaymentCycle)
        Public Property Cycles As Objects.InsCollection(Of Objects.Claims.ScheduledPaymentCycle)
            Get
                ' The getter creates an empty collection when the field is Nothing, so an empty
                ' result can be enumerated without a null check. That instance is also what gets
                ' serialized, if it was created before writing.
                If m_Cycles Is Nothing Then m_Cycles = New Objects.InsCollection(Of Objects.Claims.ScheduledPaymentCycle)
                Return m_Cycles
            End Get
            Set(value As Objects.InsCollection(Of Objects.Claims.ScheduledPaymentCycle))
                m_Cycles = value
            End Set
        End Property

        ''' <summary>
        ''' Features has no lazy creation, unlike Cycles, so it can be Nothing when the service sent
        ''' none.
        ''' </summary>
        <DataMember(Name:="Features", EmitDefaultValue:=False)> Private m_Features As Objects.InsCollection(Of Objects.Claims.ClaimControl.DetailTreeFeatureItem)
        Public Property Features As Objects.InsCollection(Of Objects.Claims.ClaimControl.DetailTreeFeatureItem)
            Get
                Return m_Features
            End Get
            Set(value As Objects.InsCollection(Of Objects.Claims.ClaimControl.DetailTreeFeatureItem))
                m_Features = value
            End Set
        End Property

        ''' <summary>
        ''' Empty serialization hooks. Data passes through unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadScheduledPaymentCycleList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadScheduledPaymentCycleList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
#End Region

#Region "LoadPolicyImageForClaimForms"
Namespace ClaimsService.LoadPolicyImageForClaimForms
    ''' <summary>
    ''' Selects a policy image by policy Id and image number; both default to 0 and are omitted when
    ''' 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The image is only emitted when non-Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Objects.Policy.Image
        Public Property PolicyImage As Objects.Policy.Image
            Get
                ' The getter fills a Nothing field with a new Image, so reading PolicyImage never
                ' returns Nothing even when the service sent no image.
                If m_PolicyImage Is Nothing Then m_PolicyImage = New Objects.Policy.Image
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadPolicyImageForClaimForms.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadPolicyImageForClaimForms.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region

#Region "LoadClaimsByUser"
Namespace ClaimsService.LoadClaimsByUser
    ''' <summary>
    ''' Lists claims for one user, identified by UsersId.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                m_UsersId = value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.List.ClaimListData))>
    <KnownType(GetType(Objects.ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' DataMember sits on the field, so the serializer fills it directly even though the
        ''' property has no setter.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)> Private m_DataItems As Objects.InsCollection(Of Objects.Claims.List.ListBySearch)
        ''' <summary>
        ''' ReadOnly: callers cannot replace the collection. They add to or read from the instance
        ''' the getter returns.
        ''' </summary>
        Public ReadOnly Property DataItems As Objects.InsCollection(Of Objects.Claims.List.ListBySearch)
            Get
                ' Creates the collection on first read if deserialization left the field Nothing.
                If m_DataItems Is Nothing Then m_DataItems = New Objects.InsCollection(Of Objects.Claims.List.ListBySearch)
                Return m_DataItems
            End Get
        End Property

        ''' <summary>
        ''' Loss types are read-only and lazily created in the same way as DataItems.
        ''' </summary>
        <DataMember(Name:="LossTypes", EmitDefaultValue:=False)> Private m_LossTypes As Objects.InsCollection(Of Objects.ComboData2)
        Public ReadOnly Property LossTypes As Objects.InsCollection(Of Objects.ComboData2)
            Get
                If m_LossTypes Is Nothing Then m_LossTypes = New Objects.InsCollection(Of Objects.ComboData2)
                Return m_LossTypes
            End Get
        End Property

        ''' <summary>
        ''' These hooks are empty. Nothing is adjusted before or after serialization.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadClaimsByUser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimsByUser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region

#Region "DeleteDashboardTemplate"
Namespace ClaimsService.DeleteDashboardTemplate
    ''' <summary>
    ''' Request for deleting one dashboard template by Id.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="TemplateId", EmitDefaultValue:=False)> Private m_TemplateId As Integer
        Public Property TemplateId As Integer
            Get
                Return m_TemplateId
            End Get
            Set(value As Integer)
                m_TemplateId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' An omitted Success reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteDashboardTemplate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteDashboardTemplate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region

#Region "LoadClaimsListForPolicyNumber"
Namespace ClaimsService.LoadClaimsListForPolicyNumber
    ''' <summary>
    ''' Request for the claim list of a policy number, with two switches that widen which claims are
    ''' included.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' This is the only string field in these messages. The serialization hooks below normalize
        ''' it.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String
        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Both Boolean switches are sent only when True. A receiver treats an absent switch as
        ''' False.
        ''' </summary>
        <DataMember(Name:="LoadClaimsFromRewrittenPolicy", EmitDefaultValue:=False)> Private m_LoadClaimsFromRewrittenPolicy As Boolean
        Public Property LoadClaimsFromRewrittenPolicy As Boolean
            Get
                Return m_LoadClaimsFromRewrittenPolicy
            End Get
            Set(value As Boolean)
                m_LoadClaimsFromRewrittenPolicy = value
            End Set
        End Property

        <DataMember(Name:="IncludeBifurcatedClaims", EmitDefaultValue:=False)> Private m_IncludeBifurcatedClaims As Boolean
        Public Property IncludeBifurcatedClaims As Boolean
            Get
                Return m_IncludeBifurcatedClaims
            End Get
            Set(value As Boolean)
                m_IncludeBifurcatedClaims = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A blank or whitespace-only number is set to Nothing before writing, so
            ' EmitDefaultValue drops it from the message. For example, "   " is not sent at all.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After writing, Nothing is restored to String.Empty on the sending object. A
            ' whitespace value such as "   " therefore ends up as "" on the sender, not its
            ' original text.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' On the receiving side, an omitted PolicyNumber leaves the field Nothing, and this
            ' turns it into String.Empty. After deserialization, PolicyNumber is never Nothing.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.List.ClaimListData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Totals across the listed claims. The element is omitted when the field is Nothing.
        ''' </summary>
        <DataMember(Name:="TotalFinancials", EmitDefaultValue:=False)> Private m_TotalFinancials As Objects.Claims.Financials
        Public Property TotalFinancials As Objects.Claims.Financials
            Get
                ' Reading TotalFinancials creates an empty Financials object when none was sent,
                ' so callers always get an object back.
                If m_TotalFinancials Is Nothing Then m_TotalFinancials = New Objects.Claims.Financials
                Return m_TotalFinancials
            End Get
            Set(value As Objects.Claims.Financials)
                m_TotalFinancials = value
            End Set
        End Property
        ''' <summary>
        ''' ClaimsList is not lazily created and may be Nothing after deserialization.
        ''' </summary>
        <DataMember(Name:="ClaimsList", EmitDefaultValue:=False)> Private m_ClaimsList As Objects.InsCollection(Of Objects.Claims.List.ClaimListData)
        Public Property ClaimsList As Objects.InsCollection(Of Objects.Claims.List.ClaimListData)
            Get
                Return m_ClaimsList
            End Get
            Set(value As Objects.InsCollection(Of Objects.Claims.List.ClaimListData))
                m_ClaimsList = value
            End Set
        End Property

        ''' <summary>
        ''' Empty response hooks, unlike the request hooks above.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadClaimsListForPolicyNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimsListForPolicyNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region

#Region "SaveDashboardTemplate"
Namespace ClaimsService.SaveDashboardTemplate
    ''' <summary>
    ''' Adds no members of its own. The request carries only what RequestDataBase defines.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Same Success convention as the delete operations: False is omitted.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveDashboardTemplate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveDashboardTemplate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region

#Region "LoadDashboardTemplates"
Namespace ClaimsService.LoadDashboardTemplates
    ''' <summary>
    ''' A TemplateId of 0 is not sent, so the receiver reads 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="TemplateId", EmitDefaultValue:=False)> Private m_TemplateId As Integer
        Public Property TemplateId As Integer
            Get
                Return m_TemplateId
            End Get
            Set(value As Integer)
                m_TemplateId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.Dashboard.Template))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The As New initializer runs when the object is constructed in code. The
        ''' DataContractSerializer does not run constructors or field initializers when it creates
        ''' the object, so after reading a response that omitted Templates, the field is Nothing.
        ''' </summary>
        <DataMember(Name:="Templates", EmitDefaultValue:=False)> Private m_Templates As New Objects.InsCollection(Of Objects.Claims.Dashboard.Template)
        Public Property Templates As Objects.InsCollection(Of Objects.Claims.Dashboard.Template)
            Get
                Return m_Templates
            End Get
            Set(value As Objects.InsCollection(Of Objects.Claims.Dashboard.Template))
                m_Templates = value
            End Set
        End Property

        ''' <summary>
        ''' ControlLoadData follows the same rule: it is non-Nothing when built in code, and Nothing
        ''' after deserialization if it was not sent.
        ''' </summary>
        <DataMember(Name:="ControlLoadData", EmitDefaultValue:=False)> Private m_ControlLoadData As New Objects.Claims.Dashboard.ControlLoadData
        Public Property ControlLoadData As Objects.Claims.Dashboard.ControlLoadData
            Get
                Return m_ControlLoadData
            End Get
            Set(value As Objects.Claims.Dashboard.ControlLoadData)
                m_ControlLoadData = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadDashboardTemplates.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadDashboardTemplates.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region

#Region "LoadDashboardControls"
Namespace ClaimsService.LoadDashboardControls
    ''' <summary>
    ''' Request for dashboard controls selected by ControlId. An Id of 0 is omitted.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ControlId", EmitDefaultValue:=False)> Private m_ControlId As Integer
        Public Property ControlId As Integer
            Get
                Return m_ControlId
            End Get
            Set(value As Integer)
                m_ControlId = value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The collection is created by the field initializer when constructed in code. As with
        ''' Templates, deserialization does not run the initializer, so an omitted Controls element
        ''' leaves it Nothing.
        ''' </summary>
        <DataMember(Name:="Controls", EmitDefaultValue:=False)> Private m_Controls As New Objects.InsCollection(Of Objects.Claims.Dashboard.Control)
        Public Property Controls As Objects.InsCollection(Of Objects.Claims.Dashboard.Control)
            Get
                Return m_Controls
            End Get
            Set(value As Objects.InsCollection(Of Objects.Claims.Dashboard.Control))
                m_Controls = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Standard message wrapper for this operation's request data.
    ''' </summary>
    <MessageContract(WrapperName:="LoadDashboardControls.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Standard message wrapper for this operation's response data.
    ''' </summary>
    <MessageContract(WrapperName:="LoadDashboardControls.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
#End Region
