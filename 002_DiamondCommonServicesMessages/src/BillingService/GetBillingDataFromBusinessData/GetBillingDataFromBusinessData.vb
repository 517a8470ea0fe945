' Carries a billing BusinessData object in and a billing Data object back. The caller places the
' BusinessData in RequestData. The service answers in ResponseData with a success flag and the
' Data. Request and Response attach these payloads to their wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetBillingDataFromBusinessData
    <DataContract(), _
    KnownType(GetType(Objects.Billing.BusinessData))> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' No lazy creation here. The getter returns Nothing until a value is set, and with
        ''' EmitDefaultValue False a Nothing value is not written at all.
        ''' </summary>
        <DataMember(Name:="BusinessData", EmitDefaultValue:=False)> Private m_BusinessData As Objects.Billing.BusinessData
        Public Property BusinessData() As Objects.Billing.BusinessData
            Get
                Return m_BusinessData
            End Get
            Set(ByVal value As Objects.Billing.BusinessData)
                m_BusinessData = value
            End Set
        End Property
    End Class

    <DataContract(), _
     KnownType(GetType(Objects.Billing.Data))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        <DataMember(Name:="Data", EmitDefaultValue:=False)> Private m_Data As Objects.Billing.Data
        Public Property Data() As Objects.Billing.Data
            Get
                ' Created on first read, so a caller can fill Data directly. This holds even on a
                ' deserialized response that lacked this member.
                If m_Data Is Nothing Then
                    m_Data = New Objects.Billing.Data
                End If
                Return m_Data
            End Get
            Set(ByVal value As Objects.Billing.Data)
                m_Data = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetBillingDataFromBusinessData.Request")> _
     Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetBillingDataFromBusinessData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
