' Defines the result of a renewal-processing call and the two message wrappers for that operation.
' ResponseData holds a queue log id and a success flag. Request and Response bind the request and
' response data through RequestBase and ResponseBase, and their MessageContract wrapper names set
' the outer element of each message.
Namespace RenewalService.ProcessRenewals

    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

#Region " Properties "

        <Runtime.Serialization.DataMember(Name:="RenewalQueueLogId", EmitDefaultValue:=False)> _
        Private m_RenewalQueueLogId As Integer
        Public Property RenewalQueueLogId() As Integer
            Get
                Return m_RenewalQueueLogId
            End Get
            Set(ByVal value As Integer)
                m_RenewalQueueLogId = value
            End Set
        End Property

        ''' <summary>
        ''' Success False is omitted, so a missing element reads back as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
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

    <ServiceModel.MessageContract(WrapperName:="ProcessRenewals.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class

    <ServiceModel.MessageContract(WrapperName:="ProcessRenewals.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class


End Namespace
