' Defines the WCF message pair for generating a diary from a claim negotiation. The request
' carries the feature data and the negotiation record, and the response adds nothing to
' ResponseDataBase. Request and Response bind these to the generic message bases under the
' ClaimNegotiationGenerateDiary wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ClaimNegotiationGenerateDiary

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "
        ''' <summary>
        ''' Neither member here sets EmitDefaultValue, so it keeps its default of True. A Nothing
        ''' value is still written as an explicit null element instead of being omitted.
        ''' </summary>
        <DataMember(Name:="FeatureData")> _
        Private m_FeatureData As Objects.Claims.Feature.FeatureData

        <DataMember(Name:="ClaimNegotiation")> _
        Private m_ClaimNegotiation As Objects.Claims.Feature.ClaimNegotiation

#End Region

#Region " Public Properties "
        Public Property FeatureData() As Common.Objects.Claims.Feature.FeatureData
            Get
                Return m_FeatureData
            End Get
            Set(ByVal value As Common.Objects.Claims.Feature.FeatureData)
                m_FeatureData = value
            End Set
        End Property

        Public Property ClaimNegotiation() As Common.Objects.Claims.Feature.ClaimNegotiation
            Get
                Return m_ClaimNegotiation
            End Get
            Set(ByVal value As Common.Objects.Claims.Feature.ClaimNegotiation)
                m_ClaimNegotiation = value
            End Set
        End Property
#End Region

#Region " Construction/Destruction "
        Public Sub New()
        End Sub
#End Region

        
    End Class

    ''' <summary>
    ''' ClaimNegotiationGenerateDiary Response Data
    ''' </summary>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Construction/Destruction "
        Public Sub New()
        End Sub
#End Region

    End Class

    <MessageContract(WrapperName:="ClaimNegotiationGenerateDiary.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response for ClaimNegotiationGenerateDiary.
    ''' </summary>
    <MessageContract(WrapperName:="ClaimNegotiationGenerateDiary.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
