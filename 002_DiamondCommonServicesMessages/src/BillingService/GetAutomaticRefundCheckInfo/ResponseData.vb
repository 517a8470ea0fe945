' Reply payload with a success flag and a RefundValidationInfo object that the property exposes
' read-only, so callers fill the existing instance instead of replacing it.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetAutomaticRefundCheckInfo
    <DataContract(), KnownType(GetType(RefundValidationInfo))>
    Public Class ResponseData : Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' The initializer runs only for objects made with New; the data contract serializer builds
        ''' instances without it, so a received reply holds only what the message carried, or
        ''' Nothing if the element was absent.
        ''' </summary>
        <DataMember(Name:="RefundValidationInfo", EmitDefaultValue:=False)> Private m_RefundValidationInfo As RefundValidationInfo = New RefundValidationInfo()

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get

            Set(ByVal value As Boolean)
                m_Success = Value
            End Set

        End Property

        Public ReadOnly Property RefundValidationInfo As RefundValidationInfo
            Get
                Return Me.m_RefundValidationInfo
            End Get
        End Property

    End Class
End Namespace
