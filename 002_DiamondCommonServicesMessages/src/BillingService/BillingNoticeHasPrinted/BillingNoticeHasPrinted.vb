' Carries the messages for asking whether a billing notice has printed. The request names a policy
' id, a notice type and a printed date. The response returns a success flag and the HasPrinted
' answer. Request and Response wrap these data classes through RequestBase and ResponseBase, under
' wrapper names that form part of the wire contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Billing
Imports Diamond.Common.Objects

Namespace BillingService.BillingNoticeHasPrinted

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' With EmitDefaultValue False, a PolicyId of 0 is not written and the receiver reads it
        ''' back as 0. This means 0 and an absent value look the same.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' Serialized under the name BillingNoticeTypeId although it holds the enum value itself.
        ''' An enum value of 0 is the default and is omitted from the message.
        ''' </summary>
        <DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)>
        Private m_BillingNoticeTypeId As BillingNoticeType

        <DataMember(Name:="PrintedDate", EmitDefaultValue:=False)>
        Private m_PrintedDate As InsDateTime

#End Region

#Region "Properties"

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set
                Me.m_PolicyId = value
            End Set
        End Property


        Public Property BillingNoticeTypeId() As BillingNoticeType
            Get
                Return Me.m_BillingNoticeTypeId
            End Get
            Set
                Me.m_BillingNoticeTypeId = value
            End Set
        End Property

        Public Property PrintedDate() As InsDateTime
            Get
                Return Me.m_PrintedDate
            End Get
            Set
                Me.m_PrintedDate = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' False is the default, so a not-printed answer is sent as no element and read back as
        ''' False. Success behaves the same way, so a receiver cannot tell False from a missing
        ''' flag.
        ''' </summary>
        <DataMember(Name:="HasPrinted", EmitDefaultValue:=False)>
        Private m_HasPrinted As Boolean

#End Region


#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property

        Public Property HasPrinted() As Boolean
            Get
                Return Me.m_HasPrinted
            End Get
            Set
                Me.m_HasPrinted = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="BillingNoticeHasPrinted.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="BillingNoticeHasPrinted.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
