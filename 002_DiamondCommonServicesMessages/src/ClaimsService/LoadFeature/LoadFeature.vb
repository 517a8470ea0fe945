' Message contract that loads one claim feature and returns it as a FeatureData object. The
' feature is identified by claim control id, claimant number and feature number. The response
' getter creates an empty FeatureData the first time it is read, so code reading the result never
' gets Nothing, even when the member was absent from the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.LoadFeature
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
        ''' <summary>
        ''' The wire name is "FeatureNum", not the "ClaimFeatureNum" used by the feature count and
        ''' deductible calls, so senders must use this exact name.
        ''' </summary>
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> Private m_FeatureNum As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        Public Property FeatureNum As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(Value As Integer)
                m_FeatureNum = Value
            End Set
        End Property
    End Class
    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="FeatureData", EmitDefaultValue:=False)> Private m_FeatureData As Objects.Claims.Feature.FeatureData
        Public Property FeatureData() As Objects.Claims.Feature.FeatureData
            Get
                ' Lazy creation covers both a newly constructed response and one deserialized
                ' without the member. Merely reading the property before serializing leaves a
                ' non-null FeatureData, which EmitDefaultValue False will then still write.
                If m_FeatureData Is Nothing Then m_FeatureData = New Objects.Claims.Feature.FeatureData
                Return m_FeatureData
            End Get
            Set(ByVal Value As Objects.Claims.Feature.FeatureData)
                m_FeatureData = Value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' Request and Response add nothing beyond their generic bases; the wrapper names alone
    ''' distinguish this operation on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="LoadFeature.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="LoadFeature.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
