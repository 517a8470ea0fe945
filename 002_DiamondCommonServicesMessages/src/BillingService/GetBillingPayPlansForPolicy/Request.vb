' Defines the messages that fetch the billing pay plans for a policy. RequestData carries the
' policy context for the lookup: agency, term, bill method, company state line, effective date,
' renewal version, written premium, edit mode, transaction type, policy number, policy id and
' image number. ResponseData returns the plans as a collection of static-data BillingPayPlan
' objects. As elsewhere, members holding their default value are left out of the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace BillingService.GetBillingPayPlansForPolicy
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)> _
        Private m_PolicyTermId As Integer

        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Private m_BillMethodId As Integer

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer

        ''' <summary>
        ''' EffectiveDate is a value-type Date, so only the Date default value is omitted; any other
        ''' date is written.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
            Private m_EffectiveDate As Date

        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> _
        Private m_RenewalVersion As Integer

        ''' <summary>
        ''' The written premium is stored and sent as a whole number, even though the property below
        ''' exposes it as Decimal.
        ''' </summary>
        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> _
        Private m_PremiumWritten As Integer

        <DataMember(Name:="EditMode", EmitDefaultValue:=False)> _
        Private m_EditMode As Boolean

        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)> _
        Private m_TransactionTypeId As Integer

        ''' <summary>
        ''' This wire name starts with a lowercase p, unlike the other members, and both sides must
        ''' use it exactly as written. A Nothing policy number is omitted.
        ''' </summary>
        <DataMember(Name:="policyNumber", EmitDefaultValue:=False)> _
        Private m_policyNumber As String

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyId = Value
            End Set
        End Property

        Public Property PolicyTermId() As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyTermId = Value
            End Set
        End Property

        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal Value As Integer)
                m_BillMethodId = Value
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

        Public Property EffectiveDate() As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As Date)
                m_EffectiveDate = value
            End Set
        End Property

        Public Property RenewalVersion() As Integer
            Get
                Return m_RenewalVersion
            End Get
            Set(ByVal Value As Integer)
                m_RenewalVersion = Value
            End Set
        End Property

        ''' <summary>
        ''' Converts in both directions. The setter uses CInt, which rounds halves to the even
        ''' number: 1234.56 is stored as 1235, 2.5 as 2 and 3.5 as 4. The getter hands back that
        ''' whole number as Decimal, so cents are lost. A value outside the Integer range makes CInt
        ''' throw an OverflowException in the setter.
        ''' </summary>
        Public Property PremiumWritten() As Decimal
            Get
                Return CDec(m_PremiumWritten)
            End Get
            Set(ByVal Value As Decimal)
                m_PremiumWritten = CInt(Value)
            End Set
        End Property

        Public Property EditMode() As Boolean
            Get
                Return m_EditMode
            End Get
            Set(ByVal Value As Boolean)
                m_EditMode = Value
            End Set
        End Property

        Public Property TransactionTypeId As Integer
            Get
                Return m_TransactionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_TransactionTypeId = Value
            End Set
        End Property

        Public Property policyNumber() As String
            Get
                Return Me.m_policyNumber
            End Get
            Set(ByVal Value As String)
                Me.m_policyNumber = Value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType registers BillingPayPlanAgencyLink with the serializer for this response.
    ''' </summary>
    <DataContract(), KnownType(GetType(BillingPayPlanAgencyLink))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This field has no initializer, so the collection is Nothing until a caller assigns one.
        ''' A Nothing collection is omitted from the message, so readers of BillingPayPlans must
        ''' allow for Nothing.
        ''' </summary>
        <DataMember(Name:="BillingPayPlans", EmitDefaultValue:=False)> _
        Private m_BillingPayPlans As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingPayPlan)
        ''' <summary>
        ''' Fill in the BillingPayPlans property
        ''' </summary>
        ''' <value>Returns a list of Billing PayPlan objects</value>
        ''' <returns>A collection of Billing PayPlan objects</returns>
        Public Property BillingPayPlans() As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingPayPlan)
            Get
                Return m_BillingPayPlans
            End Get
            Set(ByVal Value As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Billing.BillingPayPlan))
                m_BillingPayPlans = Value
            End Set
        End Property

        ''' <summary>
        ''' The serializer finds these three callbacks by their attributes, not by name or
        ''' visibility. It calls them before writing, after writing and after reading this object.
        ''' Their bodies are empty, so serialization behaves as if they were absent.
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
    End Class

    <MessageContract(WrapperName:="GetBillingPayPlansForPolicy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetBillingPayPlansForPolicy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
