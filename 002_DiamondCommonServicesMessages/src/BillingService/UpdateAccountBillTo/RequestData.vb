' Request payload for updating the bill-to setting on one policy image: the policy Id, the image
' number and a TransType enum value, all serialized from private fields.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace BillingService.UpdateAccountBillTo
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' A 0 in either integer is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32
        ''' <summary>
        ''' As with the integers, the TransType value is dropped when it equals the enum's zero
        ''' value and reads back as that value when the element is absent.
        ''' </summary>
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Private m_TransTypeId As TransType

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

        Public Property TransTypeId As TransType
            Get
                Return m_TransTypeId
            End Get

            Set(ByVal value As TransType)
                m_TransTypeId = Value
            End Set

        End Property

    End Class
End Namespace
