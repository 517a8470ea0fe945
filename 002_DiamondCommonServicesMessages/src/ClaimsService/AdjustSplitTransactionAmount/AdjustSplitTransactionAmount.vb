' Message contracts for the split-transaction amount adjustment call. The request carries one
' SplitTransactionScreenData inside RequestData, and the response returns one inside ResponseData.
' The Request and Response classes wrap each data class through the generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.AdjustSplitTransactionAmount
    <DataContract(Name:="RequestData")>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' EmitDefaultValue False leaves this member out when it is Nothing, so a receiver can see
        ''' ScreenData as Nothing.
        ''' </summary>
        <DataMember(Name:="ScreenData", EmitDefaultValue:=False)> Private m_ScreenData As SplitTransactionScreenData

#End Region

#Region "Public Properties"

        Public Property ScreenData() As SplitTransactionScreenData
            Get
                Return m_ScreenData
            End Get
            Set(ByVal value As SplitTransactionScreenData)
                m_ScreenData = value
            End Set
        End Property

#End Region

    End Class

    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="AdjustedScreenData", EmitDefaultValue:=False)> Private m_AdjustedScreenData As SplitTransactionScreenData

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The getter creates an empty SplitTransactionScreenData on first read, so callers never
        ''' get Nothing; once it has been read, the empty object is no longer Nothing and is written
        ''' out if this response is serialized.
        ''' </summary>
        Public Property AdjustedScreenData() As SplitTransactionScreenData
            Get
                If m_AdjustedScreenData Is Nothing Then
                    m_AdjustedScreenData = New SplitTransactionScreenData()
                End If

                Return m_AdjustedScreenData
            End Get
            Set(ByVal value As SplitTransactionScreenData)
                m_AdjustedScreenData = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="AdjustSplitTransactionAmount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AdjustSplitTransactionAmount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
