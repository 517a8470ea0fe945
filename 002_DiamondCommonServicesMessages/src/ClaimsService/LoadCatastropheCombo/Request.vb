' Defines the request for the catastrophe combo list, carrying four filter values: loss date, loss
' state id, claim loss type id and catastrophe id. Request wraps RequestData through RequestBase
' under the wrapper name LoadCatastropheCombo.Request. Every member has EmitDefaultValue off, so a
' filter left at its default is not sent and the receiver sees that same default.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadCatastropheCombo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An unset Date equals Date.MinValue (1/1/0001 at midnight). That is the default, so it is
        ''' left out of the message.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Private m_LossDate As Date
        <DataMember(Name:="LossStateId", EmitDefaultValue:=False)>
        Private m_LossStateId As Integer
        <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
        Private m_ClaimLossTypeId As Integer
        ''' <summary>
        ''' If this is 0, the member is dropped from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Private m_ClaimCatastropheId As Integer

        Public Property LossDate() As Date
            Get
                Return Me.m_LossDate
            End Get
            Set(ByVal value As Date)
                Me.m_LossDate = value
            End Set
        End Property


        Public Property LossStateId() As Integer
            Get
                Return Me.m_LossStateId
            End Get
            Set(ByVal value As Integer)
                Me.m_LossStateId = value
            End Set
        End Property

        Public Property ClaimLossTypeId() As Integer
            Get
                Return Me.m_ClaimLossTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLossTypeId = value
            End Set
        End Property

        Public Property ClaimCatastropheId() As Integer
            Get
                Return Me.m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimCatastropheId = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastropheCombo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
