' Requests a list of claim carriers for a given carrier id and returns them as ComboData2 entries
' in an InsCollection. ComboData2 is registered as a known type so the serializer can read the
' list items. Both data classes sit inside named request and response message contracts.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadCarrierList
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Held as Integer, so only ids up to Integer.MaxValue fit, and an id of 0 is left out of
        ''' the message.
        ''' </summary>
        <DataMember(Name:="ClaimCarrierId", EmitDefaultValue:=False)>
        Private m_ClaimCarrierId As Integer

        Public Property ClaimCarrierId() As Integer
            Get
                Return m_ClaimCarrierId
            End Get
            Set(ByVal Value As Integer)
                Me.m_ClaimCarrierId = Value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CarrierList", EmitDefaultValue:=False)>
        Private m_CarrierList As InsCollection(Of ComboData2)

        ''' <summary>
        ''' Starts empty for local use. On the receiving end an omitted list stays Nothing, because
        ''' constructors do not run during deserialization.
        ''' </summary>
        Public Sub New()
            m_CarrierList = New InsCollection(Of ComboData2)
        End Sub
        Public Property CarrierList() As InsCollection(Of ComboData2)
            Get
                Return m_CarrierList
            End Get
            Set(ByVal Value As InsCollection(Of ComboData2))
                m_CarrierList = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadCarrierList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadCarrierList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
