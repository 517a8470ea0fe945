' Returns the mail-to details for an agency: a success flag, two name ids, an address id and a
' payee string. Zero ids and a False flag are omitted from the message. The serialization
' callbacks keep a blank Payee out of the message. They also replace Nothing with String.Empty
' after sending and after receiving, so code reading Payee never needs a null check.
Imports System.Runtime.Serialization

Namespace BillingService.GetAgencyMailToNameAddress

    <DataContract()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' Each name id is sent only when non-zero; an absent one reads as 0.
        ''' </summary>
        <DataMember(Name:="Name1Id", EmitDefaultValue:=False)> Private m_Name1Id As Int32
        <DataMember(Name:="Name2Id", EmitDefaultValue:=False)> Private m_Name2Id As Int32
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

        Public Property Name1Id As Integer
            Get
                Return Me.m_Name1Id
            End Get
            Set(value As Integer)
                Me.m_Name1Id = value
            End Set
        End Property

        Public Property Name2Id As Integer
            Get
                Return Me.m_Name2Id
            End Get
            Set(value As Integer)
                Me.m_Name2Id = value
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

        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' An empty, whitespace-only or Nothing payee becomes Nothing here, so EmitDefaultValue
            ' drops it.
            If String.IsNullOrWhiteSpace(Me.m_Payee) Then Me.m_Payee = Nothing
        End Sub

        <OnSerialized> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs once writing is done; for example, a payee of " " is now String.Empty, not the
            ' original space.
            If Me.m_Payee Is Nothing Then Me.m_Payee = String.Empty
        End Sub

        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent Payee element leaves Nothing, which is normalized to String.Empty.
            If Me.m_Payee Is Nothing Then Me.m_Payee = String.Empty
        End Sub

#End Region

    End Class
End Namespace
