' Reply payload with a single success flag; a False value is not written and an absent element
' deserializes to False.
Imports System.Runtime.Serialization

Namespace BillingService.UpdateAccountBillTo
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get

            Set(ByVal value As Boolean)
                m_Success = Value
            End Set

        End Property

    End Class
End Namespace
