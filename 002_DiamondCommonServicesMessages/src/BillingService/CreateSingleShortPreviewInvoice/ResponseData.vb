' Returns the result of one short preview invoice: a success flag, a print identifier and a
' ShortBillingPreview. The preview is created by the field initializer and exposed read-only, so
' callers fill in that instance rather than replace it. Callbacks drop a blank printGUID from the
' message and give callers String.Empty in place of Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace BillingService.CreateSingleShortPreviewInvoice

    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Billing.ShortBillingPreview))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="printGUID", EmitDefaultValue:=False)> Private m_printGUID As String
        ''' <summary>
        ''' The data contract serializer builds objects without running field initializers, so a
        ''' received message lacking this element leaves the field Nothing.
        ''' </summary>
        <DataMember(Name:="ShortBillingPreview", EmitDefaultValue:=False)> Private m_ShortBillingPreview As Diamond.Common.Objects.Billing.ShortBillingPreview = New Diamond.Common.Objects.Billing.ShortBillingPreview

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

        Public Property printGUID As String
            Get
                Return Me.m_printGUID
            End Get
            Set(value As String)
                Me.m_printGUID = value
            End Set
        End Property

        Public ReadOnly Property ShortBillingPreview As Diamond.Common.Objects.Billing.ShortBillingPreview
            Get
                Return m_ShortBillingPreview
            End Get
        End Property

#End Region

#Region " Interface "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only or empty values become Nothing, so the element is omitted.
            If String.IsNullOrWhiteSpace(Me.m_printGUID) Then Me.m_printGUID = Nothing
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_printGUID Is Nothing Then Me.m_printGUID = String.Empty
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted printGUID deserializes as Nothing and is normalized to String.Empty,
            ' matching what the sender sees after writing.
            If Me.m_printGUID Is Nothing Then Me.m_printGUID = String.Empty
        End Sub

#End Region

    End Class
End Namespace
