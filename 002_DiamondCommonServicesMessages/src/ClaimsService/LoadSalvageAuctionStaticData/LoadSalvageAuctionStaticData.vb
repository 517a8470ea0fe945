' Response contract that returns the salvage auction lookup data in one call: lot stage types and
' salvage yards, each as a collection. The request data has no fields. Both collection getters
' create an empty collection when the field is Nothing, so readers never see Nothing, even when
' the sender omitted a list.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Salvage
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadSalvageAuctionStaticData
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Lazy creation in the getter stands in for a field initializer, which the serializer
        ''' would skip when reading. Reading the property before serializing turns Nothing into an
        ''' empty collection. That collection is then emitted, because it is not the default value.
        ''' </summary>
        <DataMember(name:="SalvageAuctionLotStageTypes", EmitDefaultValue:=False)>
        Private m_SalvageAuctionLotStageTypes As InsCollection(Of SalvageAuctionLotStageType)
        Public Property SalvageAuctionLotStageTypes As InsCollection(Of SalvageAuctionLotStageType)
            Get
                If m_SalvageAuctionLotStageTypes Is Nothing Then
                    m_SalvageAuctionLotStageTypes = New InsCollection(Of SalvageAuctionLotStageType)
                End If
                Return m_SalvageAuctionLotStageTypes
            End Get
            Set(value As InsCollection(Of SalvageAuctionLotStageType))
                m_SalvageAuctionLotStageTypes = value
            End Set
        End Property

        <DataMember(name:="SalvageYards", EmitDefaultValue:=False)>
        Private m_SalvageYards As InsCollection(Of SalvageYard)
        Public Property SalvageYards As InsCollection(Of SalvageYard)
            Get
                If m_SalvageYards Is Nothing Then
                    m_SalvageYards = New InsCollection(Of SalvageYard)
                End If
                Return m_SalvageYards
            End Get
            Set(value As InsCollection(Of SalvageYard))
                m_SalvageYards = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these three hooks before writing, after writing and after reading.
        ''' Their bodies are empty, so they leave the data unchanged.
        ''' </summary>
        <OnSerializingAttribute()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerializedAttribute()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserializedAttribute()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class


    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadSalvageAuctionStaticData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadSalvageAuctionStaticData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
