' Defines the request and reply for building reinsurance premium data for one policy. RequestData
' names the policy by id and number and gives a renewal version, a process date, a
' LoadFromDatabase flag, and collections of coverage info and prior premiums. ResponseData returns
' a result flag and a premium collection. PriorReinsurancePremium and ReinsurancePremiumData share
' the ReinsurancePremium type, so one call's output fits a later call's prior-premium input.
Imports Diamond.Common.Objects.Reinsurance

Namespace ReinsuranceService.CreateReinsurancePremiumData

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A PolicyId of 0 is not emitted and reads back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        ''' <summary>
        ''' A Nothing PolicyNumber is left out, but an empty string is still written.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Private m_PolicyNumber As String

        ''' <summary>
        ''' A renewal version of 0 is not emitted and reads back as 0, so the service cannot tell
        ''' version 0 from unset.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> _
        Private m_RenewalVersion As Integer

        ''' <summary>
        ''' An unassigned ProcessDate holds Date.MinValue, which is the default, so it is left out
        ''' of the message and arrives as Date.MinValue.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ProcessDate", EmitDefaultValue:=False)> _
        Private m_ProcessDate As Date

        ''' <summary>
        ''' This flag is omitted when False, and the receiver still reads False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="LoadFromDatabase", EmitDefaultValue:=False)> _
        Private m_LoadFromDatabase As Boolean

        ''' <summary>
        ''' A collection that is Nothing is omitted and arrives as Nothing, while an empty
        ''' collection is written and arrives empty.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="CoverageInfo", EmitDefaultValue:=False)> _
        Private m_CoverageInfo As InsCollection(Of ReinsurancePremiumCoverageInfo)

        <Runtime.Serialization.DataMember(Name:="PriorReinsurancePremium", EmitDefaultValue:=False)> _
        Private m_PriorReinsurancePremium As InsCollection(Of ReinsurancePremium)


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

        Public Property RenewalVersion As Integer
            Get
                Return m_RenewalVersion
            End Get
            Set(ByVal value As Integer)
                m_RenewalVersion = value
            End Set
        End Property


        Public Property ProcessDate As Date
            Get
                Return m_ProcessDate
            End Get
            Set(ByVal Value As Date)
                m_ProcessDate = Value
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


        Public Property CoverageInfo As InsCollection(Of ReinsurancePremiumCoverageInfo)
            Get
                Return m_CoverageInfo
            End Get
            Set(ByVal Value As InsCollection(Of ReinsurancePremiumCoverageInfo))
                m_CoverageInfo = Value
            End Set
        End Property

        Public Property PriorReinsurancePremium As InsCollection(Of ReinsurancePremium)
            Get
                Return m_PriorReinsurancePremium
            End Get
            Set(ByVal Value As InsCollection(Of ReinsurancePremium))
                m_PriorReinsurancePremium = Value
            End Set
        End Property


    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Result is omitted when False, so a missing element means False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Boolean

        ''' <summary>
        ''' The premium collection comes back Nothing if the service does not set it.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReinsurancePremiumData", EmitDefaultValue:=False)> _
        Private m_ReinsurancePremiumData As InsCollection(Of ReinsurancePremium)

        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal value As Boolean)
                m_Result = value
            End Set
        End Property

        Public Property ReinsurancePremiumData As InsCollection(Of ReinsurancePremium)
            Get
                Return m_ReinsurancePremiumData
            End Get
            Set(ByVal Value As InsCollection(Of ReinsurancePremium))
                m_ReinsurancePremiumData = Value
            End Set
        End Property


    End Class

    ''' <summary>
    ''' The wrapper names CreateReinsurancePremiumData.Request and
    ''' CreateReinsurancePremiumData.Response name the element around each body, so they must match
    ''' on both ends.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="CreateReinsurancePremiumData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateReinsurancePremiumData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
