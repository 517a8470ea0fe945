' Request payload naming one policy image by policy Id and image number, both integers serialized
' from the private fields rather than the properties.
Imports System
Imports System.Runtime.Serialization

Namespace BillingService.ValidatePolicyImagePayPlan
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Zero values are omitted because of EmitDefaultValue False, and the receiver gets 0 for
        ''' each missing element.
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
