' Messages for adjusting deductibles across a split transaction. The request names a feature
' number, a deductible amount and a collection of SplitScreenFeatures, and the response returns an
' adjusted collection of the same type. KnownType registers SplitScreenFeatures on both data
' contracts so items of that type inside the InsCollection can be serialized. The serialization
' callbacks on both classes leave every field unchanged, so values travel exactly as set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.AdjustSplitTransactionDeductibles
    <DataContract(Name:="RequestData")>
    <KnownType(GetType(SplitScreenFeatures))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' With EmitDefaultValue False, a feature number of 0 and a deductible of 0 are left out of
        ''' the message; the receiver still reads 0, which is the default for Integer and Decimal.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Private m_ClaimFeatureNum As Integer
        <DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)> Private m_DeductibleAmount As Decimal
        ''' <summary>
        ''' The wire name is FeatureScreenDataItems while the field is m_FeatureScreenData; both
        ''' sides must agree on the wire name.
        ''' </summary>
        <DataMember(Name:="FeatureScreenDataItems", EmitDefaultValue:=False)> Private m_FeatureScreenData As InsCollection(Of SplitScreenFeatures)


#End Region

#Region "Public Properties"

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property
        Public Property DeductibleAmount() As Decimal
            Get
                Return m_DeductibleAmount
            End Get
            Set(ByVal value As Decimal)
                m_DeductibleAmount = value
            End Set
        End Property
        ''' <summary>
        ''' The getter returns the field as it is, so it is Nothing if the caller never set it or
        ''' the request arrived without it, unlike the response's lazily created collection; an
        ''' empty collection is still written, since only Nothing is the default.
        ''' </summary>
        Public Property FeatureScreenDataItems() As InsCollection(Of SplitScreenFeatures)
            Get
                Return m_FeatureScreenData
            End Get
            Set(ByVal value As InsCollection(Of SplitScreenFeatures))
                m_FeatureScreenData = value
            End Set
        End Property

#End Region

#Region " OnSerializing, OnSerialized, and OnDeserialized "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class

    <DataContract(Name:="ResponseData")>
    <KnownType(GetType(SplitScreenFeatures))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="AdjustedScreenDataItems", EmitDefaultValue:=False)> Private m_AdjustedScreenData As InsCollection(Of SplitScreenFeatures)

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Creates an empty InsCollection on first read, so callers can add to it or loop over it
        ''' without a null check.
        ''' </summary>
        Public Property AdjustedScreenDataItems() As InsCollection(Of SplitScreenFeatures)
            Get
                If m_AdjustedScreenData Is Nothing Then
                    m_AdjustedScreenData = New InsCollection(Of SplitScreenFeatures)
                End If

                Return m_AdjustedScreenData
            End Get
            Set(ByVal value As InsCollection(Of SplitScreenFeatures))
                m_AdjustedScreenData = value
            End Set
        End Property

#End Region

#Region " OnSerializing, OnSerialized, and OnDeserialized "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class

    <MessageContract(WrapperName:="AdjustSplitTransactionDeductibles.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AdjustSplitTransactionDeductibles.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
