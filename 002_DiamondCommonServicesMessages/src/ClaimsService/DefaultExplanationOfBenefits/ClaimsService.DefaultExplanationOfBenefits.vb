' Declares the DefaultExplanationOfBenefits messages. The request sends an ExplanationOfBenefits
' object, a Feature object, a ControlChanging string, an original deductible, a per-incident copay
' flag and an original copay amount. The response returns an ExplanationOfBenefits object and a
' Success flag. Request and Response wrap the two data classes under fixed wrapper names that
' client and service must share.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.DefaultExplanationOfBenefits
    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region " Member Declarations "
        ''' <summary>
        ''' ExplanationOfBenefits and Feature are reached through the
        ''' Diamond.Common.Objects.Claims.Feature import. Either one is omitted from the message
        ''' when it is Nothing and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="ExplanationOfBenefitsData", EmitDefaultValue:=False)> _
        Private m_ExplanationofBenefitsData As ExplanationOfBenefits

        <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> _
        Private m_FeatureData As Feature
        ''' <summary>
        ''' A Nothing string is omitted. An empty string is not a default value, so it is sent as an
        ''' empty element.
        ''' </summary>
        <DataMember(Name:="ControlChanging", EmitDefaultValue:=False)> _
        Private m_ControlChanging As String

        ''' <summary>
        ''' Decimal members are dropped at 0D. For example, an OriginalDeductible set to 0 and one
        ''' never set both reach the service as 0. The same holds for OriginalCopayAmount.
        ''' </summary>
        <DataMember(Name:="OriginalDeductible", EmitDefaultValue:=False)> _
        Private m_OriginalDeductible As Decimal

        ''' <summary>
        ''' False is not sent and reads back as False on the receiving side.
        ''' </summary>
        <DataMember(Name:="ApplyPerIncidentCoPay", EmitDefaultValue:=False)> _
        Private m_ApplyPerIncidentCoPay As Boolean

        <DataMember(Name:="OriginalCopayAmount", EmitDefaultValue:=False)> _
        Private m_OriginalCopayAmount As Decimal
#End Region

#Region "Properties"
        Public Property ExplanationOfBenefitsData() As ExplanationOfBenefits
            Get
                Return m_ExplanationofBenefitsData
            End Get
            Set(value As ExplanationOfBenefits)
                m_ExplanationofBenefitsData = value
            End Set
        End Property

        Public Property FeatureData() As Feature
            Get
                Return m_FeatureData
            End Get
            Set(value As Feature)
                m_FeatureData = value
            End Set
        End Property

        Public Property ControlChanging() As String
            Get
                Return m_ControlChanging
            End Get
            Set(value As String)
                m_ControlChanging = value
            End Set
        End Property

        Public Property OriginalDeductible() As Decimal
            Get
                Return m_OriginalDeductible
            End Get
            Set(value As Decimal)
                m_OriginalDeductible = value
            End Set
        End Property

        Public Property ApplyPerIncidentCoPay() As Boolean
            Get
                Return m_ApplyPerIncidentCoPay
            End Get
            Set(value As Boolean)
                m_ApplyPerIncidentCoPay = value
            End Set
        End Property

        Public Property OriginalCopayAmount() As Decimal
            Get
                Return m_OriginalCopayAmount
            End Get
            Set(value As Decimal)
                m_OriginalCopayAmount = value
            End Set
        End Property

#End Region
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits Services.Messages.ResponseDataBase

#Region "Member Declarations"
        ''' <summary>
        ''' The wire name ends in a lowercase "data", unlike the request's
        ''' ExplanationOfBenefitsData. XML names are case sensitive, so these are two distinct
        ''' element names, and each side must keep its own spelling.
        ''' </summary>
        <DataMember(Name:="ExplanationOfBenefitsdata", EmitDefaultValue:=False)> _
        Private m_ExplanationOfBenefitsData As ExplanationOfBenefits

        ''' <summary>
        ''' False is omitted, so a missing Success reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
#End Region

#Region "Properties"
        Public Property ExplanationOfBenefitsData() As ExplanationOfBenefits
            Get
                Return m_ExplanationOfBenefitsData
            End Get
            Set(value As ExplanationOfBenefits)
                m_ExplanationOfBenefitsData = value
            End Set
        End Property
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = Value
            End Set
        End Property
#End Region
    End Class

    <MessageContract(WrapperName:="DefaultExplanationOfBenefits.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DefaultExplanationOfBenefits.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class
End Namespace
