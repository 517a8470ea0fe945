' Returns a success flag and a NextActivity object, which is a registered known type. The
' NextActivity instance is created by the field initializer and exposed read-only, so callers fill
' it in place.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace BillingService.GetAccountNextActivity

    <DataContract()> _
    <KnownType(GetType(NextActivity))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' A message without this element deserializes with the field left Nothing, because
        ''' initializers are skipped.
        ''' </summary>
        <DataMember(Name:="NextActivity", EmitDefaultValue:=False)> Private m_NextActivity As NextActivity = New NextActivity()

#End Region

#Region " Properties "

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        Public ReadOnly Property NextActivity As NextActivity
            Get
                Return Me.m_NextActivity
            End Get
        End Property

#End Region

    End Class
End Namespace
