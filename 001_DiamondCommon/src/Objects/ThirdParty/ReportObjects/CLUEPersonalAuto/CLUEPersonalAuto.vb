Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

    ''' <summary>
    ''' This object contains the common fields for a General Report Info in a Clue Report.
    ''' </summary>
    <Serializable>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class GeneralReportInfo
        Inherits InsObject

#Region "Fields"
        ''' <summary>
        ''' False is the Boolean default, so EmitDefaultValue:=False writes this flag only when it
        ''' is True, and a missing element reads back as False. The hooks below leave it alone
        ''' because it can never be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="HidePossibleRelatedClaimsSection", EmitDefaultValue:=False)> Private m_HidePossibleRelatedClaimsSection As Boolean
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReportDate", EmitDefaultValue:=False)> Private m_ReportDate As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Quoteback", EmitDefaultValue:=False)> Private m_Quoteback As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Account", EmitDefaultValue:=False)> Private m_Account As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="OrderDate", EmitDefaultValue:=False)> Private m_OrderDate As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReceiptDate", EmitDefaultValue:=False)> Private m_ReceiptDate As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Requestor", EmitDefaultValue:=False)> Private m_Requestor As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClueReferenceNo", EmitDefaultValue:=False)> Private m_ClueReferenceNo As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Company", EmitDefaultValue:=False)> Private m_Company As String = String.Empty
#End Region
#Region "Properties"
        Public Property HidePossibleRelatedClaimsSection() As Boolean
            Get
                Return m_HidePossibleRelatedClaimsSection
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HidePossibleRelatedClaimsSection, value, "HidePossibleRelatedClaimsSection", True)
            End Set
        End Property

        Public Property ReportDate() As String
            Get
                Return m_ReportDate
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ReportDate, value, "ReportDate", True)
            End Set
        End Property

        Public Property Quoteback() As String
            Get
                Return m_Quoteback
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Quoteback, value, "Quoteback", True)
            End Set
        End Property

        Public Property Account() As String
            Get
                Return m_Account
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Account, value, "Account", True)
            End Set
        End Property

        Public Property OrderDate() As String
            Get
                Return m_OrderDate
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_OrderDate, value, "OrderDate", True)
            End Set
        End Property

        Public Property ReceiptDate() As String
            Get
                Return m_ReceiptDate
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ReceiptDate, value, "ReceiptDate", True)
            End Set
        End Property

        Public Property Requestor() As String
            Get
                Return m_Requestor
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Requestor, value, "Requestor", True)
            End Set
        End Property

        Public Property ClueReferenceNo() As String
            Get
                Return m_ClueReferenceNo
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ClueReferenceNo, value, "ClueReferenceNo", True)
            End Set
        End Property

        Public Property Company() As String
            Get
                Return m_Company
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Company, value, "Company", True)
            End Set
        End Property


#End Region
#Region "Methods"
        ''' <summary>
        ''' Called before serialization is preformed by the serialization engine.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Whitespace-only text becomes Nothing here so it is left out of the written data.
            ' Example: a Quoteback holding only spaces is not sent and reads back as "".
            If String.IsNullOrWhiteSpace(m_ReportDate) Then m_ReportDate = Nothing
            If String.IsNullOrWhiteSpace(m_Quoteback) Then m_Quoteback = Nothing
            If String.IsNullOrWhiteSpace(m_Account) Then m_Account = Nothing
            If String.IsNullOrWhiteSpace(m_OrderDate) Then m_OrderDate = Nothing
            If String.IsNullOrWhiteSpace(m_ReceiptDate) Then m_ReceiptDate = Nothing
            If String.IsNullOrWhiteSpace(m_Requestor) Then m_Requestor = Nothing
            If String.IsNullOrWhiteSpace(m_ClueReferenceNo) Then m_ClueReferenceNo = Nothing
            If String.IsNullOrWhiteSpace(m_Company) Then m_Company = Nothing
        End Sub

        ''' <summary>
        ''' Called after serialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores "" once writing has finished, so the object looks as it did before. This
            ' does not run if the serializer throws partway.
            If m_ReportDate Is Nothing Then m_ReportDate = String.Empty
            If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
            If m_Account Is Nothing Then m_Account = String.Empty
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
            If m_ReceiptDate Is Nothing Then m_ReceiptDate = String.Empty
            If m_Requestor Is Nothing Then m_Requestor = String.Empty
            If m_ClueReferenceNo Is Nothing Then m_ClueReferenceNo = String.Empty
            If m_Company Is Nothing Then m_Company = String.Empty
        End Sub

        ''' <summary>
        ''' Called after after deserialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ReportDate Is Nothing Then m_ReportDate = String.Empty
            If m_Quoteback Is Nothing Then m_Quoteback = String.Empty
            If m_Account Is Nothing Then m_Account = String.Empty
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
            If m_ReceiptDate Is Nothing Then m_ReceiptDate = String.Empty
            If m_Requestor Is Nothing Then m_Requestor = String.Empty
            If m_ClueReferenceNo Is Nothing Then m_ClueReferenceNo = String.Empty
            If m_Company Is Nothing Then m_Company = String.Empty
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' This object contains the common fields for a Data Item  in a Clue Report.
    ''' </summary>
    <Serializable>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class DataItem
        Inherits InsObject

#Region "Fields"
        ''' <summary>
        ''' A DataLine made only of spaces is not written and comes back as "", so its whitespace
        ''' content is not kept.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="DataLine", EmitDefaultValue:=False)> Private m_DataLine As String = String.Empty
#End Region
#Region "Constructors/Destructors"
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Assigns through the property rather than the field, so the initial value goes through
        ''' SetFieldValue like any later change. The parameterless constructor keeps the "" default.
        ''' </summary>
        Public Sub New(ByVal buffer As String)
            MyBase.New()
            Me.DataLine = buffer
        End Sub
#End Region
#Region "Properties"
        Public Property DataLine() As String
            Get
                Return m_DataLine
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_DataLine, value, "DataLine", True)
            End Set
        End Property
#End Region
#Region "Methods"
        ''' <summary>
        ''' Called before serialization is preformed by the serialization engine.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_DataLine) Then m_DataLine = Nothing
        End Sub

        ''' <summary>
        ''' Called after serialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_DataLine Is Nothing Then m_DataLine = String.Empty
        End Sub

        ''' <summary>
        ''' Called after after deserialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Without this, a DataItem read from input with no DataLine element would return
            ' Nothing.
            If m_DataLine Is Nothing Then m_DataLine = String.Empty
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' This object contains the common fields for a Additional Information in a Clue Report.
    ''' </summary>
    <Serializable>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AdditionalInformation
        Inherits InsObject

#Region "Fields"
        ''' <summary>
        ''' Uses the same wire name "Message" as the Messages class; the two are separate contracts,
        ''' so neither affects the other. A blank Message is omitted when written and restored as
        ''' "".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Message", EmitDefaultValue:=False)> Private m_Message As String = String.Empty
#End Region
        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Message, value, "Message", True)
            End Set
        End Property
        ''' <summary>
        ''' Called before serialization is preformed by the serialization engine.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Message) Then m_Message = Nothing
        End Sub

        ''' <summary>
        ''' Called after serialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
        End Sub

        ''' <summary>
        ''' Called after after deserialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization skips the "" initializer, so a Message left out of the input would
            ' otherwise be Nothing.
            If m_Message Is Nothing Then m_Message = String.Empty
        End Sub

    End Class
    ''' <summary>
    ''' This object contains the common fields for a Error Messages in a Clue Report.
    ''' </summary>
    <Serializable>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Messages
        Inherits InsObject

#Region "Fields"
        ''' <summary>
        ''' A blank or whitespace-only Message is not written. After writing, and after reading it
        ''' back, it holds "".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Message", EmitDefaultValue:=False)> Private m_Message As String = String.Empty

#End Region
        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Message, value, "Message", True)
            End Set
        End Property
        ''' <summary>
        ''' Called before serialization is preformed by the serialization engine.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Message) Then m_Message = Nothing
        End Sub

        ''' <summary>
        ''' Called after serialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
        End Sub

        ''' <summary>
        ''' Called after after deserialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
        End Sub
    End Class

End Namespace
