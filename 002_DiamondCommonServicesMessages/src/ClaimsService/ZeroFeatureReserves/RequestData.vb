' Carries the inputs for zeroing one feature's reserves: the claim control id, claimant number and
' feature number that locate the feature, plus version, save, transaction, close reason, amount,
' pay type and free-text values. Every field is serialized directly and left out of the message
' when it holds its type's default, so 0, False, 0D and Nothing all arrive as defaults. Three
' serialization hooks treat the five string fields alike: blank text is nulled before writing, and
' Nothing becomes an empty string after writing and after reading. ClaimPayTypeId is the only
' property whose type differs from its field.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.ZeroFeatureReserves
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Local Fields"

        ''' <summary>
        ''' The enum is written under the name SaveAttempt. Its zero value is not emitted and reads
        ''' back as zero.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As SaveAttempt

        ''' <summary>
        ''' ClaimControlId, ClaimantNum and FeatureNum together locate the feature. A 0 in any of
        ''' them is not sent, so the receiver cannot tell it from an unset value.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        ''' <summary>
        ''' Protected rather than Private, so derived classes can reach it. It is still serialized
        ''' through its DataMember like the private fields.
        ''' </summary>
        <DataMember(Name:="OriginatingClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_OriginatingClaimTransactionNum As Integer

        ''' <summary>
        ''' ReportedBy is one of the five strings the hooks below normalize, so blank or whitespace
        ''' text never appears in the message.
        ''' </summary>
        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)>
        Private m_ReportedBy As String

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        ''' <summary>
        ''' A Nothing anticipation is omitted and stays Nothing after reading, because no hook or
        ''' getter creates one.
        ''' </summary>
        <DataMember(Name:="FeatureReserveAnticipation", EmitDefaultValue:=False)>
        Private m_FeatureReserveAnticipation As ReserveAnticipation

        ''' <summary>
        ''' CloseParent, Rollup and NewFeature are only written when True. A receiver sees False
        ''' both for an explicit False and for a missing element.
        ''' </summary>
        <DataMember(Name:="CloseParent", EmitDefaultValue:=False)>
        Private m_CloseParent As Boolean

        ''' <summary>
        ''' Decimal 0 is the default and is not emitted, so an amount of zero and an amount never
        ''' set look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Private m_Amount As Decimal

        <DataMember(Name:="Remark", EmitDefaultValue:=False)>
        Private m_Remark As String

        <DataMember(Name:="SettingPathSuffix", EmitDefaultValue:=False)>
        Private m_SettingPathSuffix As String

        <DataMember(Name:="Rollup", EmitDefaultValue:=False)>
        Private m_Rollup As Boolean

        <DataMember(Name:="TransactionCategoryId", EmitDefaultValue:=False)>
        Private m_TransactionCategoryId As Integer

        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As Integer

        ''' <summary>
        ''' ClaimFeatureCloseReasonId and ClaimCloseReasonId are separate members with their own
        ''' wire names; setting one leaves the other unchanged.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureCloseReasonId", EmitDefaultValue:=False)>
        Private m_ClaimFeatureCloseReasonId As Integer

        ''' <summary>
        ''' TransactionSaveMode's zero value is omitted like any other default enum.
        ''' </summary>
        <DataMember(Name:="SaveMode", EmitDefaultValue:=False)>
        Private m_SaveMode As TransactionSaveMode

        <DataMember(Name:="NewFeature", EmitDefaultValue:=False)>
        Private m_NewFeature As Boolean

        <DataMember(Name:="Note", EmitDefaultValue:=False)>
        Private m_Note As String

        ''' <summary>
        ''' Held as a plain Integer, so the message carries a number rather than an enum member
        ''' name. The ClaimPayTypeId property converts on each access.
        ''' </summary>
        <DataMember(Name:="ClaimPayTypeId", EmitDefaultValue:=False)>
        Private m_ClaimPayTypeId As Integer

        <DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)>
        Private m_ClaimCloseReasonId As Int32

        <DataMember(Name:="ClaimCloseReasonDscr", EmitDefaultValue:=False)>
        Private m_ClaimCloseReasonDscr As String
#End Region

#Region "Properties"

        ''' <summary>
        ''' The properties here store and return their fields with no checks. The serializer reads
        ''' and writes the fields, so setter code never runs during serialization.
        ''' </summary>
        Public Property SaveAttempt As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal value As SaveAttempt)
                m_SaveAttempt = Value
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property

        Public Property FeatureNum As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = Value
            End Set
        End Property

        Public Property OriginatingClaimTransactionNum As Integer
            Get
                Return m_OriginatingClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_OriginatingClaimTransactionNum = Value
            End Set
        End Property

        Public Property ReportedBy As String
            Get
                Return m_ReportedBy
            End Get
            Set(ByVal value As String)
                m_ReportedBy = Value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = Value
            End Set
        End Property

        Public Property FeatureReserveAnticipation As ReserveAnticipation
            Get
                Return m_FeatureReserveAnticipation
            End Get
            Set(ByVal value As ReserveAnticipation)
                m_FeatureReserveAnticipation = Value
            End Set
        End Property

        Public Property CloseParent As Boolean
            Get
                Return m_CloseParent
            End Get
            Set(ByVal value As Boolean)
                m_CloseParent = Value
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                m_Amount = value
            End Set
        End Property

        Public Property Remark As String
            Get
                Return m_Remark
            End Get
            Set(ByVal value As String)
                m_Remark = Value
            End Set
        End Property

        Public Property SettingPathSuffix As String
            Get
                Return m_SettingPathSuffix
            End Get
            Set(ByVal value As String)
                m_SettingPathSuffix = value
            End Set
        End Property

        Public Property Rollup As Boolean
            Get
                Return m_Rollup
            End Get
            Set(ByVal value As Boolean)
                m_Rollup = value
            End Set
        End Property

        Public Property TransactionCategoryId As Integer
            Get
                Return m_TransactionCategoryId
            End Get
            Set(ByVal value As Integer)
                m_TransactionCategoryId = value
            End Set
        End Property

        Public Property TransactionTypeId As Integer
            Get
                Return m_TransactionTypeId
            End Get
            Set(ByVal value As Integer)
                m_TransactionTypeId = value
            End Set
        End Property

        Public Property ClaimFeatureCloseReasonId As Integer
            Get
                Return m_ClaimFeatureCloseReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureCloseReasonId = value
            End Set
        End Property

        Public Property SaveMode As TransactionSaveMode
            Get
                Return m_SaveMode
            End Get
            Set(ByVal value As TransactionSaveMode)
                m_SaveMode = value
            End Set
        End Property

        Public Property NewFeature As Boolean
            Get
                Return m_NewFeature
            End Get
            Set(ByVal value As Boolean)
                m_NewFeature = value
            End Set
        End Property

        Public Property Note As String
            Get
                Return m_Note
            End Get
            Set(ByVal value As String)
                m_Note = value
            End Set
        End Property

        ''' <summary>
        ''' CType between Integer and ClaimPayType does not check that the number is a defined
        ''' member, so any received integer round-trips unchanged. For example, 0 is not emitted and
        ''' reads back as ClaimPayType's zero value.
        ''' </summary>
        Public Property ClaimPayTypeId As ClaimPayType
            Get
                Return CType(m_ClaimPayTypeId, ClaimPayType)
            End Get
            Set(ByVal value As ClaimPayType)
                m_ClaimPayTypeId = CType(value, Integer)
            End Set
        End Property

        Public Property ClaimCloseReasonId As Int32
            Get
                Return m_ClaimCloseReasonId
            End Get
            Set(ByVal value As Int32)
                m_ClaimCloseReasonId = value
            End Set
        End Property

        Public Property ClaimCloseReasonDscr As String
            Get
                Return m_ClaimCloseReasonDscr
            End Get
            Set(ByVal value As String)
                m_ClaimCloseReasonDscr = value
            End Set
        End Property


#End Region

        ''' <summary>
        ''' Runs just before writing: each of the five strings that is Nothing, empty or
        ''' whitespace-only becomes Nothing, so EmitDefaultValue False leaves it out. With Remark =
        ''' "  " and Note = "x", only Note is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ReportedBy) Then m_ReportedBy = Nothing
            If String.IsNullOrWhiteSpace(m_Remark) Then m_Remark = Nothing
            If String.IsNullOrWhiteSpace(m_SettingPathSuffix) Then m_SettingPathSuffix = Nothing
            If String.IsNullOrWhiteSpace(m_Note) Then m_Note = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimCloseReasonDscr) Then m_ClaimCloseReasonDscr = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing, on the sender's own object: Nothing is restored to String.Empty, so
        ''' a field cleared above ends as "" rather than its earlier whitespace. Remark = "  " is ""
        ''' from here on.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ReportedBy Is Nothing Then m_ReportedBy = String.Empty
            If m_Remark Is Nothing Then m_Remark = String.Empty
            If m_SettingPathSuffix Is Nothing Then m_SettingPathSuffix = String.Empty
            If m_Note Is Nothing Then m_Note = String.Empty
            If m_ClaimCloseReasonDscr Is Nothing Then m_ClaimCloseReasonDscr = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading: any of the five strings absent from the message, including ones the
        ''' sender dropped as blank, becomes String.Empty, so receivers can use them without a
        ''' Nothing check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ReportedBy Is Nothing Then m_ReportedBy = String.Empty
            If m_Remark Is Nothing Then m_Remark = String.Empty
            If m_SettingPathSuffix Is Nothing Then m_SettingPathSuffix = String.Empty
            If m_Note Is Nothing Then m_Note = String.Empty
            If m_ClaimCloseReasonDscr Is Nothing Then m_ClaimCloseReasonDscr = String.Empty
        End Sub

    End Class
End Namespace
