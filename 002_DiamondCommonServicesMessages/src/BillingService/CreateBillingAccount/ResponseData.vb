' Reply payload holding a success flag and the integer Id of a billing account, both serialized
' from private backing fields rather than from the properties.
Imports System
Imports System.Runtime.Serialization

Namespace BillingService.CreateBillingAccount
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' An Id of 0 or a Success of False is not written, and the receiver still gets those same
        ''' defaults because the elements are missing.
        ''' </summary>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Int32

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get

            Set(ByVal value As Boolean)
                m_Success = Value
            End Set

        End Property

        Public Property BillingAccountId As Int32
            Get
                Return m_BillingAccountId
            End Get

            Set(value As Int32)
                m_BillingAccountId = Value
            End Set

        End Property

    End Class
End Namespace
