' Request payload that identifies one policy image by its integer policy Id and image number, each
' written from its private backing field.
Imports System
Imports System.Runtime.Serialization

Namespace BillingService.ValidateRecalculateInstallments
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Either field is dropped from the message when it is 0, and the receiving side reads a
        ''' missing element as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32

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

    End Class
End Namespace
