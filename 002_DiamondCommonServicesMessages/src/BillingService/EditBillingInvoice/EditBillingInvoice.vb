' Defines the messages for an edit-billing-invoice call. Request and Response bind their payloads
' to the wrapper names EditBillingInvoice.Request and EditBillingInvoice.Response. ResponseData
' returns a success flag and a BusinessData object that callers can read and fill without checking
' for Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing

Namespace BillingService.EditBillingInvoice
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a False value is left out of the message, so the receiver
        ''' reads False whether the flag was sent or not.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        <DataMember(Name:="BusinessData", EmitDefaultValue:=False)> Private m_BusinessData As BusinessData
        Public Property BusinessData() As BusinessData
            Get
                ' Created on first read, so the getter never returns Nothing. This also covers
                ' instances rebuilt by the DataContractSerializer, which skips field initializers.
                ' Assigning Nothing and then reading gives a fresh empty BusinessData.
                If m_BusinessData Is Nothing Then
                    m_BusinessData = New BusinessData
                End If
                Return m_BusinessData
            End Get
            Set(ByVal value As BusinessData)
                m_BusinessData = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="EditBillingInvoice.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="EditBillingInvoice.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
