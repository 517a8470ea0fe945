' Defines the GetBillingFutures exchange: the request sends a policy id, and the response returns
' a success flag with a list of billing futures. Request and Response attach these data classes to
' the shared generic bases under their wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetBillingFutures
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' A PolicyId of zero is omitted from the message and reads back as zero on the receiving
        ''' side.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region

    End Class

    ''' <summary>
    ''' The KnownType entry registers Future with the serializer for this contract.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Billing.Future))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        ''' <summary>
        ''' This list is filled in place through the read-only Futures property. An empty list is
        ''' still serialized, because only Nothing is treated as the default.
        ''' </summary>
        <DataMember(Name:="Futures", EmitDefaultValue:=False)> _
        Private m_Futures As New InsCollection(Of Diamond.Common.Objects.Billing.Future)

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
        Public ReadOnly Property Futures() As InsCollection(Of Diamond.Common.Objects.Billing.Future)
            Get
                Return m_Futures
            End Get
        End Property

#End Region

#Region "Methods"

#End Region

    End Class

    <MessageContract(WrapperName:="GetBillingFutures.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetBillingFutures.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
