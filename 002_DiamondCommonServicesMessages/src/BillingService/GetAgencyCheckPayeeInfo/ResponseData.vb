' Returns the payee details for an agency's checks: a success flag, name and address ids, and the
' payee text. Integer and Boolean members are left out of the message when zero or False. The
' callbacks handle Payee so that a blank value is never sent and callers on either side read
' String.Empty rather than Nothing.
Imports System.Runtime.Serialization

Namespace BillingService.GetAgencyCheckPayeeInfo

    <DataContract()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> Private m_NameId As Int32
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> Private m_AddressId As Int32
        <DataMember(Name:="Payee", EmitDefaultValue:=False)> Private m_Payee As String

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

        ''' <summary>
        ''' Declared Integer while the field is Int32; in VB these are the same type.
        ''' </summary>
        Public Property NameId As Integer
            Get
                Return Me.m_NameId
            End Get
            Set(value As Integer)
                Me.m_NameId = value
            End Set
        End Property

        Public Property AddressId As Integer
            Get
                Return Me.m_AddressId
            End Get
            Set(value As Integer)
                Me.m_AddressId = value
            End Set
        End Property

        Public Property Payee As String
            Get
                Return Me.m_Payee
            End Get
            Set(value As String)
                Me.m_Payee = value
            End Set
        End Property

#End Region

#Region " Interface "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' m_payee is m_Payee, as VB ignores case; a whitespace or empty payee becomes Nothing
            ' so it is omitted.
            If String.IsNullOrWhiteSpace(Me.m_payee) Then Me.m_payee = Nothing
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty after writing, so a payee of "  " reads as empty on the sender
            ' afterwards.
            If Me.m_payee Is Nothing Then Me.m_payee = String.Empty
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent Payee element deserializes as Nothing and becomes String.Empty.
            If Me.m_payee Is Nothing Then Me.m_payee = String.Empty
        End Sub

#End Region

    End Class
End Namespace
