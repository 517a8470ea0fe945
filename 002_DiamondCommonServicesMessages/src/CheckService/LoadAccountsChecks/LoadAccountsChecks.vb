' Carries a search over the checks of one bank account and returns the matching Checks.
' RequestData holds several criteria: a single check number, an amount or a cleared bank date,
' plus ranges for amount, check date and check number, sent along with SearchType, FilterType and
' Type. This class only carries those values and applies none of them. Its serialization hooks
' keep the two string fields non-null in memory but omit them from the message when blank. Request
' and Response wrap the payloads as message bodies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Imports System.ServiceModel

Namespace CheckService.LoadAccountsChecks
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Like every member in this class, this is omitted when it holds its type's default value.
        ''' </summary>
        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
        Dim m_BankAccountId As Integer
        ''' <summary>
        ''' Initialized to String.Empty so the property returns a non-null string on a new instance;
        ''' the hooks below handle the form it takes on the wire.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)>
        Dim m_Type As String = String.Empty
        <DataMember(Name:="SearchType", EmitDefaultValue:=False)>
        Dim m_SearchType As ReconciliationSearchType
        <DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
        Dim m_CheckNumber As String = String.Empty
        ''' <summary>
        ''' An Amount of 0 is the Decimal default and is not sent, so a search for a zero amount
        ''' looks the same to the receiver as no amount at all.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Dim m_Amount As Decimal
        <DataMember(Name:="ClearedBankDate", EmitDefaultValue:=False)>
        Dim m_ClearedBankDate As InsDateTime
        <DataMember(Name:="FilterType", EmitDefaultValue:=False)>
        Dim m_FilterType As Integer
        ''' <summary>
        ''' The range bounds follow the same rule. For example, with AmountStart 0 and AmountEnd 500
        ''' only AmountEnd is sent, and the receiver reads AmountStart back as 0. Nothing in this
        ''' class compares the two bounds.
        ''' </summary>
        <DataMember(Name:="AmountStart", EmitDefaultValue:=False)>
        Dim m_AmountStart As Decimal
        <DataMember(Name:="AmountEnd", EmitDefaultValue:=False)>
        Dim m_AmountEnd As Decimal
        ''' <summary>
        ''' An unset Date is Date.MinValue, which is the default and is therefore omitted; the
        ''' receiver gets Date.MinValue back for a missing bound.
        ''' </summary>
        <DataMember(Name:="CheckStartDate", EmitDefaultValue:=False)>
        Dim m_CheckStartDate As Date
        <DataMember(Name:="CheckEndDate", EmitDefaultValue:=False)>
        Dim m_CheckEndDate As Date
        ''' <summary>
        ''' The check number bounds are Integers, whereas the single CheckNumber above is a String.
        ''' A bound of 0 is not written.
        ''' </summary>
        <DataMember(Name:="CheckNumberStart", EmitDefaultValue:=False)>
        Dim m_CheckNumberStart As Integer
        <DataMember(Name:="CheckNumberEnd", EmitDefaultValue:=False)>
        Dim m_CheckNumberEnd As Integer

        Public Property BankAccountId As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(value As Integer)
                m_BankAccountId = value
            End Set
        End Property

        Public Property Type As String
            Get
                Return m_Type
            End Get
            Set(value As String)
                m_Type = value
            End Set
        End Property

        Public Property SearchType As ReconciliationSearchType
            Get
                Return m_SearchType
            End Get
            Set(value As ReconciliationSearchType)
                m_SearchType = value
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(value As String)
                m_CheckNumber = value
            End Set
        End Property


        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                m_Amount = value
            End Set
        End Property

        Public Property ClearedBankDate As InsDateTime
            Get
                Return m_ClearedBankDate
            End Get
            Set(value As InsDateTime)
                m_ClearedBankDate = value
            End Set
        End Property

        Public Property FilterType As Integer
            Get
                Return m_FilterType
            End Get
            Set(value As Integer)
                m_FilterType = value
            End Set
        End Property

        Public Property AmountStart As Decimal
            Get
                Return m_AmountStart
            End Get
            Set(value As Decimal)
                m_AmountStart = value
            End Set
        End Property

        Public Property AmountEnd As Decimal
            Get
                Return m_AmountEnd
            End Get
            Set(value As Decimal)
                m_AmountEnd = value
            End Set
        End Property

        Public Property CheckStartDate As Date
            Get
                Return m_CheckStartDate
            End Get
            Set(value As Date)
                m_CheckStartDate = value
            End Set
        End Property

        Public Property CheckEndDate As Date
            Get
                Return m_CheckEndDate
            End Get
            Set(value As Date)
                m_CheckEndDate = value
            End Set
        End Property

        Public Property CheckNumberStart As Integer
            Get
                Return m_CheckNumberStart
            End Get
            Set(value As Integer)
                m_CheckNumberStart = value
            End Set
        End Property

        Public Property CheckNumberEnd As Integer
            Get
                Return m_CheckNumberEnd
            End Get
            Set(value As Integer)
                m_CheckNumberEnd = value
            End Set
        End Property

#Region "Serialization Methods"

        ''' <summary>
        ''' Turns a blank or whitespace-only Type or CheckNumber into Nothing so that
        ''' EmitDefaultValue drops it; for example, a CheckNumber of " " is not sent.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Type) Then _
            m_Type = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then _
            m_CheckNumber = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so the caller's request object stays non-null and
        ''' can be reused. A whitespace-only value comes back as String.Empty.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Type Is Nothing Then _
                m_Type = String.Empty
            If m_CheckNumber Is Nothing Then _
                m_CheckNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Field initializers do not run when the data contract serializer builds the object, so a
        ''' Type or CheckNumber absent from the message would be Nothing. This sets both to
        ''' String.Empty.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Type Is Nothing Then _
            m_Type = String.Empty
            If m_CheckNumber Is Nothing Then _
            m_CheckNumber = String.Empty
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' KnownType lets the Checks items in the returned collection be deserialized.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
        Dim m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

        ''' <summary>
        ''' Returns an empty collection instead of Nothing when the search matched nothing and the
        ''' member was omitted.
        ''' </summary>
        Public Property ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
            Get
                If m_ChecksArray Is Nothing Then
                    m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)
                End If
                Return m_ChecksArray
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
                m_ChecksArray = value
            End Set
        End Property

#Region "Serialization Methods"

        ''' <summary>
        ''' These hooks do nothing, so ChecksArray is written as it stands.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadAccountsChecks.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAccountsChecks.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
