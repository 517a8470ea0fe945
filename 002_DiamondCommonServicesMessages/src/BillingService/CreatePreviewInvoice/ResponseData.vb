' Returns the outcome of a preview invoice: a success flag, an array of print identifiers and a
' billing Data object registered as a known type. Callbacks keep an empty printGUIDs array out of
' the message and make sure callers see a zero-length array rather than Nothing.
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization

Namespace BillingService.CreatePreviewInvoice

    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Billing.Data))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        
#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="printGUIDs", EmitDefaultValue:=False)> Private m_printGUIDs As String()
        <DataMember(Name:="Data", EmitDefaultValue:=False)> Private m_Data As Diamond.Common.Objects.Billing.Data

#End Region

#Region " Properties "

        Public Property Success As Boolean
            Get
                Return Me.m_success
            End Get
            Set(value As Boolean)
                Me.m_success = value
            End Set
        End Property

        Public Property printGUIDs As String()
            Get
                Return Me.m_printGUIDs
            End Get
            Set(value As String())
                Me.m_printGUIDs = value
            End Set
        End Property

        Public Property Data As Diamond.Common.Objects.Billing.Data
            Get
                ' Lazily creates an empty Data on first read, so the getter does not hand back
                ' Nothing even after Nothing was assigned.
                If Me.m_Data Is Nothing Then
                    Me.m_Data = New Diamond.Common.Objects.Billing.Data
                End If
                Return Me.m_Data
            End Get
            Set(value As Diamond.Common.Objects.Billing.Data)
                Me.m_Data = value
            End Set
        End Property

#End Region

#Region " Interface "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' An array with no entries is swapped for Nothing so EmitDefaultValue omits it, while
            ' a non-empty array is sent unchanged.
            If Me.m_printGUIDs IsNot Nothing AndAlso Me.m_printGUIDs.Count = 0 Then Me.m_printGUIDs = Nothing
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' New String(-1) {} is a zero-length array; after writing, an array that was omitted
            ' is restored to empty for the sender.
            If Me.m_printGUIDs Is Nothing Then Me.m_printGUIDs = New String(-1) {}
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A response without a printGUIDs element deserializes to Nothing, which becomes a
            ' zero-length array here.
            If Me.m_printGUIDs Is Nothing Then Me.m_printGUIDs = New String(-1) {}
        End Sub

#End Region

    End Class
End Namespace
