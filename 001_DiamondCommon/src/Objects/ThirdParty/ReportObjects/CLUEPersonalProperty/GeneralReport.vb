' Holds the general header of a report as nine free-text string fields, including the two dates,
' built on InsObject. Each setter passes its value to the inherited SetFieldValue with the
' property name and True as the last argument. The three serialization callbacks share one
' convention. In memory, every field is String.Empty rather than Nothing. During a write, blank or
' whitespace-only fields are switched to Nothing so the DataContract serializer leaves them out
' under EmitDefaultValue False.
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalProperty


    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class GeneralReport
        Inherits InsObject
#Region " Properties "


        ''' <summary>
        ''' Every field starts as String.Empty. The callbacks below break that rule only while a
        ''' write is in progress.
        ''' </summary>
        <DataMember(Name:="GMessages", EmitDefaultValue:=False)> Private m_GMessages As String = String.Empty
        Public Property GMessages As String
            Get
                Return m_GMessages
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_GMessages, value, NameOf(GMessages), True)
            End Set
        End Property

        <DataMember(Name:="QuoteBack", EmitDefaultValue:=False)> Private m_QuoteBack As String = String.Empty
        Public Property QuoteBack As String
            Get
                Return m_QuoteBack
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_QuoteBack, value, NameOf(QuoteBack), True)
            End Set
        End Property

        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> Private m_AccountNumber As String = String.Empty
        Public Property AccountNumber As String
            Get
                Return m_AccountNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AccountNumber, value, NameOf(AccountNumber), True)
            End Set
        End Property

        <DataMember(Name:="Company", EmitDefaultValue:=False)> Private m_Company As String = String.Empty
        Public Property Company As String
            Get
                Return m_Company
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Company, value, NameOf(Company), True)
            End Set
        End Property

        <DataMember(Name:="Requestor", EmitDefaultValue:=False)> Private m_Requestor As String = String.Empty
        Public Property Requestor As String
            Get
                Return m_Requestor
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Requestor, value, NameOf(Requestor), True)
            End Set
        End Property

        ''' <summary>
        ''' Both dates are kept as raw strings, and nothing here parses or checks their format, so
        ''' any text is accepted.
        ''' </summary>
        <DataMember(Name:="OrderDate", EmitDefaultValue:=False)> Private m_OrderDate As String = String.Empty
        Public Property OrderDate As String
            Get
                Return m_OrderDate
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OrderDate, value, NameOf(OrderDate), True)
            End Set
        End Property

        <DataMember(Name:="ReceiptDate", EmitDefaultValue:=False)> Private m_ReceiptDate As String = String.Empty
        Public Property ReceiptDate As String
            Get
                Return m_ReceiptDate
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ReceiptDate, value, NameOf(ReceiptDate), True)
            End Set
        End Property

        <DataMember(Name:="ClueReference", EmitDefaultValue:=False)> Private m_ClueReference As String = String.Empty
        Public Property ClueReference As String
            Get
                Return m_ClueReference
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ClueReference, value, NameOf(ClueReference), True)
            End Set
        End Property

        ''' <summary>
        ''' A plain string here, unlike the auto report's Recap, which is a lazily created section
        ''' object.
        ''' </summary>
        <DataMember(Name:="Recap", EmitDefaultValue:=False)> Private m_Recap As String = String.Empty
        Public Property Recap As String
            Get
                Return m_Recap
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Recap, value, NameOf(Recap), True)
            End Set
        End Property

#Region " Framework "

        ''' <summary>
        ''' Runs before the write. Each of the nine fields that is empty or whitespace-only is set
        ''' to Nothing, so with EmitDefaultValue False it is omitted. For example, a Company of a
        ''' single space is not written at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_GMessages) Then m_GMessages = Nothing
            If String.IsNullOrWhiteSpace(m_QuoteBack) Then m_QuoteBack = Nothing
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Company) Then m_Company = Nothing
            If String.IsNullOrWhiteSpace(m_Requestor) Then m_Requestor = Nothing
            If String.IsNullOrWhiteSpace(m_OrderDate) Then m_OrderDate = Nothing
            If String.IsNullOrWhiteSpace(m_ReceiptDate) Then m_ReceiptDate = Nothing
            If String.IsNullOrWhiteSpace(m_ClueReference) Then m_ClueReference = Nothing
            If String.IsNullOrWhiteSpace(m_Recap) Then m_Recap = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the write and turns each Nothing back into String.Empty. Whitespace cleared
        ''' above is not restored, so a QuoteBack of two spaces now reads as String.Empty on this
        ''' same object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_GMessages Is Nothing Then m_GMessages = String.Empty
            If m_QuoteBack Is Nothing Then m_QuoteBack = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_Company Is Nothing Then m_Company = String.Empty
            If m_Requestor Is Nothing Then m_Requestor = String.Empty
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
            If m_ReceiptDate Is Nothing Then m_ReceiptDate = String.Empty
            If m_ClueReference Is Nothing Then m_ClueReference = String.Empty
            If m_Recap Is Nothing Then m_Recap = String.Empty
        End Sub

        ''' <summary>
        ''' Members missing from the input can stay Nothing, because DataContract deserialization
        ''' does not run field initializers. Each one is reset to String.Empty so every getter
        ''' returns a non-null string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_GMessages Is Nothing Then m_GMessages = String.Empty
            If m_QuoteBack Is Nothing Then m_QuoteBack = String.Empty
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_Company Is Nothing Then m_Company = String.Empty
            If m_Requestor Is Nothing Then m_Requestor = String.Empty
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
            If m_ReceiptDate Is Nothing Then m_ReceiptDate = String.Empty
            If m_ClueReference Is Nothing Then m_ClueReference = String.Empty
            If m_Recap Is Nothing Then m_Recap = String.Empty
        End Sub


#End Region

#End Region

    End Class
End Namespace
