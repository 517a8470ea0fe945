' Messages for checking a stop payment: the request names a stop-payment record by id, and the
' response returns its ClaimStopPaymentStatus.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.CheckStopPayment
    <DataContract(Name:="RequestData")>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' An id of 0 is left out of the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimStopPaymentId", EmitDefaultValue:=False)> Private m_ClaimStopPaymentId As Integer

#End Region

#Region "Public Properties"

        Public Property ClaimStopPaymentId() As Integer
            Get
                Return m_ClaimStopPaymentId
            End Get
            Set(ByVal value As Integer)
                m_ClaimStopPaymentId = value
            End Set
        End Property

#End Region


    End Class

    <DataContract(Name:="ResponseData"), KnownType(GetType(CheckStopPayment.ResponseData))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' A status equal to the enum's zero value is not written, and the receiver reads that same
        ''' zero value, so the default still round-trips.
        ''' </summary>
        <DataMember(Name:="Status", EmitDefaultValue:=False)> Private m_Status As ClaimStopPaymentStatus

#End Region

#Region "Public Constructor"

        ''' <summary>
        ''' An explicit parameterless constructor with an empty body; the data contract serializer
        ''' does not call it when reading.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

#Region "Public Properties"

        Public Property Status() As ClaimStopPaymentStatus
            Get
                Return m_Status
            End Get
            Set(value As ClaimStopPaymentStatus)
                m_Status = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="CheckStopPayment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CheckStopPayment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
