' Carries a request to process an EFT return for a policy, identified by policy, cash number and
' cash amount, together with a DiamondValidation object. The response holds a success flag and its
' own DiamondValidation. The contract attributes are written fully qualified because
' System.Runtime.Serialization is not imported here. Request and Response bind the bodies to the
' generic message bases.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace EFTService.ProcessEFTReturn
<System.Runtime.Serialization.DataContractAttribute()>
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    Public Property PolicyId() As Integer
        Get
            Return Me.m_PolicyId
        End Get
        Set(value As Integer)
            Me.m_PolicyId = value
        End Set
    End Property
    <System.Runtime.Serialization.DataMember(Name:="CashNum", EmitDefaultValue:=False)>
    Private m_CashNum As Integer
    Public Property CashNum() As Integer
        Get
            Return Me.m_CashNum
        End Get
        Set(value As Integer)
            Me.m_CashNum = value
        End Set
    End Property
    ''' <summary>
    ''' A CashAmount of exactly 0 is left out and reads back as 0, while any nonzero amount,
    ''' including a negative one, is written. Decimal keeps the exact value, so 12.1 round-trips as
    ''' 12.1 rather than as an approximation.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="CashAmount", EmitDefaultValue:=False)>
    Private m_CashAmount As Decimal
    Public Property CashAmount() As Decimal
        Get
            Return Me.m_CashAmount
        End Get
        Set(value As Decimal)
            Me.m_CashAmount = value
        End Set
    End Property
    ''' <summary>
    ''' The same DiamondValidation type appears on both the request and the response, so a
    ''' validation object can travel in either direction. Nothing is left out.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
    Private m_DiamondValidation As DiamondValidation
    Public Property DiamondValidation() As DiamondValidation
        Get
            Return Me.m_DiamondValidation
        End Get
        Set(value As DiamondValidation)
            Me.m_DiamondValidation = value
        End Set
    End Property

End Class

<System.Runtime.Serialization.DataContractAttribute()>
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

    ''' <summary>
    ''' False is never written, so a client reading a response without this element sees False.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    Public Property Success() As Boolean
        Get
            Return Me.m_Success
        End Get
        Set(value As Boolean)
            Me.m_Success = value
        End Set
    End Property
    <System.Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
    Private m_DiamondValidation As DiamondValidation
    Public Property DiamondValidation() As DiamondValidation
        Get
            Return Me.m_DiamondValidation
        End Get
        Set(value As DiamondValidation)
            Me.m_DiamondValidation = value
        End Set
    End Property
End Class

<System.ServiceModel.MessageContract(WrapperName:="ProcessEFTReturn.Request")>
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
End Class

''' <summary>
''' This wrapper name has no .Response suffix, so the response element is named exactly
''' ProcessEFTReturn and client proxies must expect that name.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="ProcessEFTReturn")>
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
End Class
End Namespace
