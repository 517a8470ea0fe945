' Carries the message pair for an AddClaimReservesToBalance service call: the request holds a
' FromDate and ToDate range, and the response adds no members beyond ResponseDataBase. Request and
' Response wrap the data classes through the generic RequestBase and ResponseBase, and their
' MessageContract wrapper names set the element that encloses each message body. The serialization
' hooks on both data classes hold no statements, so values travel exactly as set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.AddClaimReservesToBalance

#Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Left at its default value, this date is not written to the message, and a receiver then
        ''' reads that same default.
        ''' </summary>
        <DataMember(Name:="FromDate", EmitDefaultValue:=False)>
        Private m_FromDate As InsDateTime

        <DataMember(Name:="ToDate", EmitDefaultValue:=False)>
        Private m_ToDate As InsDateTime

        Public Property FromDate As InsDateTime
            Get
                Return m_FromDate
            End Get
            Set(ByVal value As InsDateTime)
                m_FromDate = value
            End Set
        End Property

        Public Property ToDate As InsDateTime
            Get
                Return m_ToDate
            End Get
            Set(ByVal value As InsDateTime)
                m_ToDate = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls this just before writing; since nothing happens here, the dates are
        ''' not normalized in any way.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

#End Region

#Region "Response Data"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

#End Region

#Region "Request and Response"

    <MessageContract(WrapperName:="AddClaimReservesToBalance.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AddClaimReservesToBalance.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
