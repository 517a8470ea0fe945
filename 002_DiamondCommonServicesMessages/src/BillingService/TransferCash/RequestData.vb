' Request payload for a cash transfer on one policy image, identified by policy Id and image
' number, with a Boolean IsAutomaticTransaction flag.
Imports System
Imports System.Runtime.Serialization

Namespace BillingService.TransferCash
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Zero Ids are dropped from the message and come back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32
        ''' <summary>
        ''' False is not written, but because False is also the Boolean default, a receiver reading
        ''' a message without this element gets False just as if it had been sent.
        ''' </summary>
        <DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)> Private m_IsAutomaticTransaction As Boolean

        Public Property PolicyId As Int32
            Get
                Return m_PolicyId
            End Get

            Set(value As Int32)
                m_PolicyId = Value
            End Set

        End Property

        Public Property PolicyImageNum As Int32
            Get
                Return m_PolicyImageNum
            End Get

            Set(value As Int32)
                m_PolicyImageNum = Value
            End Set

        End Property

        Public Property IsAutomaticTransaction As Boolean
            Get
                Return m_IsAutomaticTransaction
            End Get

            Set(ByVal value As Boolean)
                m_IsAutomaticTransaction = Value
            End Set
        End Property

    End Class
End Namespace
