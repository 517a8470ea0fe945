' Carries the result of creating several short preview invoices: a success flag, one print
' identifier and a collection of pay plan previews. The KnownType attributes let the serializer
' read and write ShortBillingPreview and PayPlanPreview instances in the payload. Three
' serialization callbacks keep a blank printGUID out of the message. They also give callers
' String.Empty instead of Nothing, on both the sending and the receiving side.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing

Namespace BillingService.CreateMultipleShortPreviewInvoices

    <DataContract()>
    <KnownType(GetType(ShortBillingPreview))>
    <KnownType(GetType(PayPlanPreview))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="printGUID", EmitDefaultValue:=False)> Private m_printGUID As String
        ''' <summary>
        ''' No lazy creation here, so an unset or omitted PayPlanPreviews reads as Nothing.
        ''' </summary>
        <DataMember(Name:="PayPlanPreviews", EmitDefaultValue:=False)> Private m_PayPlanPreviews As Diamond.Common.Objects.InsCollection(Of PayPlanPreview)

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

        Public Property PayPlanPreviews As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.PayPlanPreview)
            Get
                Return Me.m_PayPlanPreviews
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.PayPlanPreview))
                Me.m_PayPlanPreviews = value
            End Set
        End Property

#End Region

#Region " Interface "

        ''' <summary>
        ''' A blank or whitespace value becomes Nothing so EmitDefaultValue drops the element. For
        ''' example, "  " is sent as no printGUID at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_printGUID) Then Me.m_printGUID = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so a whitespace value that was sent now reads back
        ''' locally as empty, not as the original spaces.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_printGUID Is Nothing Then Me.m_printGUID = String.Empty
        End Sub

        ''' <summary>
        ''' An omitted printGUID arrives as Nothing and is turned into String.Empty here.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_printGUID Is Nothing Then Me.m_printGUID = String.Empty
        End Sub

#End Region

    End Class
End Namespace
