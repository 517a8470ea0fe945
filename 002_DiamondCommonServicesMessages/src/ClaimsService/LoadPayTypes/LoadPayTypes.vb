' Carries the request and reply data for loading the pay types of a claim transaction. The caller
' sets the claim control id, claimant number, feature number, transaction number and transaction
' category id, plus a PaymentTypeApplies flag. The reply returns the choices as a collection of
' ComboData2. Every member skips default values, so zeros, a False flag and a Nothing list are
' absent from the serialized form.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace ClaimsService.LoadPayTypes
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer
        ''' <summary>
        ''' ClaimTransactionNum is sent with the three keys above. Any of the four left at 0 is
        ''' omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Private m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' The category id is likewise dropped from the message when 0.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionCategoryId", EmitDefaultValue:=False)>
        Private m_ClaimTransactionCategoryId As Integer
        ''' <summary>
        ''' Only a True PaymentTypeApplies is written; a False value is omitted and read back as
        ''' False.
        ''' </summary>
        <DataMember(Name:="PaymentTypeApplies", EmitDefaultValue:=False)>
        Private m_PaymentTypeApplies As Boolean


        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property
        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionNum = value
            End Set
        End Property

        Public Property ClaimTransactionCategoryId() As Integer
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionCategoryId = value
            End Set
        End Property

        Public Property PaymentTypeApplies() As Boolean
            Get
                Return m_PaymentTypeApplies
            End Get
            Set(ByVal value As Boolean)
                m_PaymentTypeApplies = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' MessageData items are contained in ResponseBase
    ''' </summary>
    <DataContract(), KnownType(GetType(ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Attributes
        <DataMember(Name:="PayTypes", EmitDefaultValue:=False)>
        Private m_PayTypes As InsCollection(Of ComboData2)


        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property PayTypes As InsCollection(Of ComboData2)
            Get
                ' Creates the pay type list on first read, so callers can add to it or iterate it
                ' without a null check. A reply that carried no PayTypes element still yields an
                ' empty list here.
                If m_PayTypes Is Nothing Then m_PayTypes = New InsCollection(Of ComboData2)
                Return m_PayTypes
            End Get
            Set(value As InsCollection(Of ComboData2))
                ' Setting Nothing is accepted; the next read replaces it with an empty list.
                m_PayTypes = value
            End Set
        End Property

#Region "OnSerializing"

        ''' <summary>
        ''' These three callbacks are empty, so the pay type list is serialized and deserialized
        ''' unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'OnSerializing() gets added in data structures
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'OnSerialized() gets added in data structures
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'OnDeserialized() gets added to client constructor
        End Sub

#End Region

    End Class

End Namespace
