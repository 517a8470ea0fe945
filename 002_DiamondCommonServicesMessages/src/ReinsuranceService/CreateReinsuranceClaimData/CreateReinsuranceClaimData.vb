' Defines the request and reply for building reinsurance claim data. The caller names the claim
' and the policy, bounds a period with StartDate and EndDate, sets a LoadFromDatabase flag, and
' can supply four collections: feature info, financial info, prior features and transactions. The
' service returns a result flag with claim feature and claim control collections. Every field is
' private, has an explicit wire name, and is skipped when it holds its type's default, so the
' properties are the only way to set what gets sent.
Imports Diamond.Common.Objects.Reinsurance

Namespace ReinsuranceService.CreateReinsuranceClaimData

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' ClaimControlId and PolicyId are not written when 0, and the receiver gets 0 for each, so
        ''' an id left at 0 looks the same as one never set.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        ''' <summary>
        ''' A Nothing PolicyNumber is omitted. An empty string is not the String default, so it is
        ''' still written as an empty element.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Private m_PolicyNumber As String

        ''' <summary>
        ''' An unassigned Date holds Date.MinValue, which is the type's default, so it is omitted
        ''' and reads back as that same value. Only dates that have been set appear in the message.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As Date

        <Runtime.Serialization.DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As Date

        ''' <summary>
        ''' This flag is not sent when False. A missing element deserializes to False, so the
        ''' service sees the same value either way.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="LoadFromDatabase", EmitDefaultValue:=False)> _
        Private m_LoadFromDatabase As Boolean

        ''' <summary>
        ''' Each collection is omitted when Nothing and arrives as Nothing. An empty collection that
        ''' is not Nothing is still written, so the receiver can tell an empty list from a missing
        ''' one.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimFeatureInfo", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureInfo As InsCollection(Of ReinsuranceClaimFeatureInfo)

        <Runtime.Serialization.DataMember(Name:="ClaimFeatureFinancialInfo", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureFinancialInfo As InsCollection(Of ReinsuranceClaimFinancialInfo)

        ''' <summary>
        ''' PriorClaimFeature uses the same ReinsuranceClaimFeature type that ResponseData returns
        ''' in ReinsuranceClaimFeatureData, so a feature list returned by one call can be passed
        ''' back as prior features in a later one.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PriorClaimFeature", EmitDefaultValue:=False)> _
        Private m_PriorClaimFeature As InsCollection(Of ReinsuranceClaimFeature)

        <Runtime.Serialization.DataMember(Name:="ClaimTransactions", EmitDefaultValue:=False)> _
        Private m_ClaimTransactions As InsCollection(Of ReinsuranceClaimTransaction)


        ''' <summary>
        ''' This setter stores the id as given, with no range check. A zero id is then dropped from
        ''' the wire by the DataMember setting above.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                m_PolicyNumber = Value
            End Set
        End Property

        Public Property StartDate As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal Value As Date)
                m_StartDate = Value
            End Set
        End Property

        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal Value As Date)
                m_EndDate = Value
            End Set
        End Property

        Public Property LoadFromDatabase As Boolean
            Get
                Return m_LoadFromDatabase
            End Get
            Set(ByVal value As Boolean)
                m_LoadFromDatabase = value
            End Set
        End Property


        Public Property ClaimFeatureInfo As InsCollection(Of ReinsuranceClaimFeatureInfo)
            Get
                Return m_ClaimFeatureInfo
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceClaimFeatureInfo))
                m_ClaimFeatureInfo = Value
            End Set
        End Property

        Public Property ClaimFeatureFinancialInfo As InsCollection(Of ReinsuranceClaimFinancialInfo)
            Get
                Return m_ClaimFeatureFinancialInfo
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceClaimFinancialInfo))
                m_ClaimFeatureFinancialInfo = Value
            End Set
        End Property

        Public Property PriorClaimFeature As InsCollection(Of ReinsuranceClaimFeature)
            Get
                Return m_PriorClaimFeature
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceClaimFeature))
                m_PriorClaimFeature = Value
            End Set
        End Property

        Public Property ClaimTransactions As InsCollection(Of ReinsuranceClaimTransaction)
            Get
                Return m_ClaimTransactions
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceClaimTransaction))
                m_ClaimTransactions = Value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Result is omitted when False, so a reply with no Result element reads as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Boolean

        ''' <summary>
        ''' Both collections come back Nothing when the service leaves them unset, so callers must
        ''' check for Nothing before iterating.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReinsuranceClaimFeatureData", EmitDefaultValue:=False)> _
        Private m_ReinsuranceClaimFeatureData As InsCollection(Of ReinsuranceClaimFeature)

        <Runtime.Serialization.DataMember(Name:="ReinsuranceClaimData", EmitDefaultValue:=False)> _
        Private m_ReinsuranceClaimData As InsCollection(Of ReinsuranceClaimControl)


        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal value As Boolean)
                m_Result = value
            End Set
        End Property

        Public Property ReinsuranceClaimFeatureData As InsCollection(Of ReinsuranceClaimFeature)
            Get
                Return m_ReinsuranceClaimFeatureData
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceClaimFeature))
                m_ReinsuranceClaimFeatureData = Value
            End Set
        End Property

        Public Property ReinsuranceClaimData As InsCollection(Of ReinsuranceClaimControl)
            Get
                Return m_ReinsuranceClaimData
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceClaimControl))
                m_ReinsuranceClaimData = Value
            End Set
        End Property


    End Class

    ''' <summary>
    ''' Request and Response bind this file's RequestData and ResponseData to message contracts. The
    ''' wrapper names CreateReinsuranceClaimData.Request and CreateReinsuranceClaimData.Response
    ''' name the element around each body, so both ends must use the same names.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="CreateReinsuranceClaimData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateReinsuranceClaimData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
