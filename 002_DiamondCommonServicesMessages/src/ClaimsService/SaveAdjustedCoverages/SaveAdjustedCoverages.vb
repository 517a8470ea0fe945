' Messages for saving adjusted coverages. The request carries two InsCollection lists, one of
' ClaimLimitDataItem and one of LimitLinkDataItem, both from AdjustCoverages, and the response
' reports a Success flag. KnownType attributes register both item types so the serializer can
' handle them inside the collections. The serialization callbacks leave state unchanged, and
' Request and Response bind the data to the SaveAdjustedCoverages wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveAdjustedCoverages

    <DataContract(Name:="RequestData")>
    <KnownType(GetType(AdjustCoverages.ClaimLimitDataItem))>
    <KnownType(GetType(AdjustCoverages.LimitLinkDataItem))>
    <KnownType(GetType(AdjustCoverages.LimitLinkDataItem))>
    <KnownType(GetType(AdjustCoverages.ClaimLimitDataItem))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' A list left as Nothing is omitted and arrives as Nothing, since the getter does not
        ''' create one; an empty list is still written, because only Nothing is the default value.
        ''' </summary>
        <DataMember(Name:="ClaimLimitDataItems", EmitDefaultValue:=False)> Private m_ClaimLimitDataItems As InsCollection(Of AdjustCoverages.ClaimLimitDataItem)

        <DataMember(Name:="LimitLinkDataItems", EmitDefaultValue:=False)> Private m_LimitLinkDataItems As InsCollection(Of AdjustCoverages.LimitLinkDataItem)

#End Region

#Region "Public Properties"

        Public Property ClaimLimitDataItems() As InsCollection(Of AdjustCoverages.ClaimLimitDataItem)
            Get
                Return m_ClaimLimitDataItems
            End Get
            Set(ByVal value As InsCollection(Of AdjustCoverages.ClaimLimitDataItem))
                m_ClaimLimitDataItems = value
            End Set
        End Property

        Public Property LimitLinkDataItems() As InsCollection(Of AdjustCoverages.LimitLinkDataItem)
            Get
                Return m_LimitLinkDataItems
            End Get
            Set(ByVal value As InsCollection(Of AdjustCoverages.LimitLinkDataItem))
                m_LimitLinkDataItems = value
            End Set
        End Property

#End Region

#Region " OnSerializing, OnSerialized, and OnDeserialized "

        ''' <summary>
        ''' All three callbacks have empty bodies, so the two lists are written and read exactly as
        ''' set.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class

    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Success False is not written, so a reply without the member reads as False.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="SaveAdjustedCoverages.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAdjustedCoverages.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
