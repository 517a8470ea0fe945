' Message contracts for obtaining a new policy or quote number. RequestData carries the company,
' state and LobId values, an effective date, a transaction type and an IsQuote switch.
' ResponseData returns the number as a string. The response's serialization hooks keep that string
' non-null in memory but leave it out of the message when it is blank. They depend on the
' serializer calling OnSerializing, then writing, then calling OnSerialized.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer On

#End Region

Imports System.Runtime.Serialization
Imports System.ServiceModel

#Region " GetNewPolicyOrQuoteNumber "

Namespace PolicyService.GetNewPolicyOrQuoteNumber

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(value As Integer)
                Me.m_CompanyId = value
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(value As Integer)
                Me.m_StateId = value
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer
        Public Property LobId() As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(value As Integer)
                Me.m_LobId = value
            End Set
        End Property

        ''' <summary>
        ''' A Date left at its default value is not written because EmitDefaultValue is off, and the
        ''' receiver gets that same default back. An unset date therefore cannot be told apart from
        ''' one set to the default.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As Date
        Public Property EffectiveDate() As Date
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(value As Date)
                Me.m_EffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As Integer
        Public Property TransactionTypeId() As Integer
            Get
                Return Me.m_TransactionTypeId
            End Get
            Set(value As Integer)
                Me.m_TransactionTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' This is sent only when True; a missing element deserializes as False.
        ''' </summary>
        <DataMember(Name:="IsQuote", EmitDefaultValue:=False)>
        Private m_IsQuote As Boolean
        Public Property IsQuote() As Boolean
            Get
                Return Me.m_IsQuote
            End Get
            Set(value As Boolean)
                Me.m_IsQuote = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="PolicyOrQuoteNumber", EmitDefaultValue:=False)>
        Private m_PolicyOrQuoteNumber As String
        Public Property PolicyOrQuoteNumber() As String
            Get
                Return Me.m_PolicyOrQuoteNumber
            End Get
            Set(value As String)
                Me.m_PolicyOrQuoteNumber = value
            End Set
        End Property

#Region " On Serialization Methods "

        ''' <summary>
        ''' Runs just before writing. A null, empty or whitespace number becomes Nothing so that
        ''' EmitDefaultValue drops the element. For example, "  " becomes Nothing here and is not
        ''' sent, and the receiver's OnDeserialized hook turns the missing value into String.Empty.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(Me.m_PolicyOrQuoteNumber) Then Me.m_PolicyOrQuoteNumber = Nothing

        End Sub

        ''' <summary>
        ''' Runs after writing and puts a non-null value back on the sender's object. A whitespace
        ''' value such as "  " is therefore left as String.Empty, not its original text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If Me.m_PolicyOrQuoteNumber Is Nothing Then Me.m_PolicyOrQuoteNumber = String.Empty

        End Sub

        ''' <summary>
        ''' A response with no number element leaves the field Nothing after reading. This replaces
        ''' it with String.Empty, so a freshly read response never holds Nothing here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If Me.m_PolicyOrQuoteNumber Is Nothing Then Me.m_PolicyOrQuoteNumber = String.Empty

        End Sub

#End Region

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="GetNewPolicyOrQuoteNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="GetNewPolicyOrQuoteNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
