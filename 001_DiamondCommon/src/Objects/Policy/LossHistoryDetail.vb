' Holds one loss-history detail row as a data-contract object whose fields map to columns of the
' LossHistoryDetail table through DataField attributes, keyed by the four columns named in the
' DataTable attribute. Public getters read the protected fields directly, while each setter hands
' the new value to SetFieldValue or SetFieldValue2 instead of assigning it. The two IdValue
' numbers are created lazily on first read. Three serialization callbacks keep the text fields
' non-null in memory: before writing, blank text and an empty loss date are set to nothing so
' EmitDefaultValue:=False drops them, and after writing or reading they are set back to empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.Policy

    ''' <summary>
    ''' Represents a record of a single past property loss.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Attributes.DataTable("Connection_Company", "LossHistoryDetail", "", New String() {"policy_id", "policyimage_num", "losshistory_num", "losshistorydetail_num"})> _
    Public Class LossHistoryDetail
        Inherits InsPolicyDetailTableObject

#Region " Public Methods "

        ''' <summary>
        ''' Only defers to the base constructor. DataContractSerializer creates instances without
        ''' running constructors or field initializers, so the String.Empty defaults below do not
        ''' hold after deserialization, and OnDeserializedMethod restores three of them.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Class Properties "

        ''' <summary>
        ''' This is the only DataField in the class given a second argument of True. Because
        ''' EmitDefaultValue is False, a Nothing value is left out of the serialized data, which
        ''' OnSerializingMethod relies on for blank text.
        ''' </summary>
        <DataField("typeofloss", True)> _
        <DataMember(Name:="TypeOfLoss", EmitDefaultValue:=False)> _
        Protected m_TypeOfLoss As String = String.Empty

        ''' <summary>
        ''' Text describing the type of loss the insured reported.
        ''' </summary>
        Public Property TypeOfLoss() As String
            Get
                Return m_TypeOfLoss
            End Get
            Set(ByVal value As String)
                ' The literal "TypeOfLoss" repeats the property name, so renaming the property
                ' means updating this string as well; the same pattern holds in every setter
                ' below.
                SetFieldValue(m_TypeOfLoss, value, "TypeOfLoss", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal zero is the default value, so with EmitDefaultValue:=False an AmountReserved of
        ''' 0 is left out of serialized output, and when the member is absent on read the field
        ''' stays 0.
        ''' </summary>
        <DataField("reserve_amount")> _
        <DataMember(Name:="AmountReserved", EmitDefaultValue:=False)> _
        Protected m_AmountReserved As Decimal

        ''' <summary>
        ''' The amount, in dollars, reserved by the insurer for this loss.
        ''' </summary>
        Public Property AmountReserved() As Decimal
            Get
                Return m_AmountReserved
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_AmountReserved, value, "AmountReserved", True)
            End Set
        End Property

        <DataField("typeofloss_id")> _
        <DataMember(Name:="TypeOfLossId", EmitDefaultValue:=False)> _
        Protected m_TypeOfLossId As Integer

        ''' <summary>
        ''' Standardized internal ID value representing the type of loss.
        ''' </summary>
        Public Property TypeOfLossId() As Integer
            Get
                Return m_TypeOfLossId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TypeOfLossId, value, "TypeOfLossId", True)
            End Set
        End Property

        ''' <summary>
        ''' Same zero rule as AmountReserved: a settled Amount of 0 is omitted when written and
        ''' reads back as 0.
        ''' </summary>
        <DataField("loss_amount")> _
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        ''' <summary>
        ''' The amount, in dollars, for which the loss was settled.
        ''' </summary>
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no initializer. The serialization handlers switch it between an empty state and a
        ''' nothing state through IsEmpty, SetToNothing, IsNothing and SetToEmpty.
        ''' </summary>
        <DataField("loss_date")> _
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
        Protected m_LossDate As InsDateTime

        ''' <summary>
        ''' The date the loss occurred.
        ''' </summary>
        Public Property LossDate() As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LossDate, value, "LossDate", True)
            End Set
        End Property

        ''' <summary>
        ''' One of the three text fields that OnSerializingMethod sets to Nothing when blank, so an
        ''' empty description is not written at all.
        ''' </summary>
        <DataField("loss_dscr")> _
        <DataMember(Name:="LossDescription", EmitDefaultValue:=False)> _
        Protected m_LossDescription As String = String.Empty

        ''' <summary>
        ''' Free-form description of the loss.
        ''' </summary>
        Public Property LossDescription() As String
            Get
                Return m_LossDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LossDescription, value, "LossDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Maps losshistorydetail_num, one of the four key columns listed in the class's DataTable
        ''' attribute, alongside losshistory_num below.
        ''' </summary>
        <DataField("losshistorydetail_num")> _
        <DataMember(Name:="LossHistoryDetailNum", EmitDefaultValue:=False)> _
        Protected m_LossHistoryDetailNum As IdValue

        ''' <summary>
        ''' Numeric ID of the loss history detail.
        ''' </summary>
        Public Property LossHistoryDetailNum() As IdValue
            Get
                ' Lazy creation means this getter never returns Nothing. For example, a freshly
                ' constructed instance, or a deserialized one with no LossHistoryDetailNum member,
                ' yields a new IdValue here. This assignment bypasses SetFieldValue, so creating
                ' the default does not go through the setter path.
                If m_LossHistoryDetailNum Is Nothing Then m_LossHistoryDetailNum = New IdValue
                Return m_LossHistoryDetailNum
            End Get
            Set(ByVal value As IdValue)
                ' If Nothing ends up stored here, the next read replaces it with a new IdValue
                ' through the getter above.
                SetFieldValue(m_LossHistoryDetailNum, value, "LossHistoryDetailNum", True)
            End Set
        End Property

        <DataField("losshistory_num")> _
        <DataMember(Name:="LossHistoryNum", EmitDefaultValue:=False)> _
        Protected m_LossHistoryNum As IdValue

        ''' <summary>
        ''' Numeric ID of the loss history.
        ''' </summary>
        Public Property LossHistoryNum() As IdValue
            Get
                ' Same lazy creation as LossHistoryDetailNum: a read never returns Nothing, and
                ' the default is stored without going through SetFieldValue.
                If m_LossHistoryNum Is Nothing Then m_LossHistoryNum = New IdValue
                Return m_LossHistoryNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_LossHistoryNum, value, "LossHistoryNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The third text field that the serialization handlers switch between Nothing and
        ''' String.Empty, together with TypeOfLoss and LossDescription.
        ''' </summary>
        <DataField("claim_type_coverage_dscr")> _
        <DataMember(Name:="ClaimTypeCoverageDscr", EmitDefaultValue:=False)> _
        Protected m_ClaimTypeCoverageDscr As String = String.Empty

        ''' <summary>
        ''' Free-form description of the loss type
        ''' </summary>
        Public Property ClaimTypeCoverageDscr() As String
            Get
                Return m_ClaimTypeCoverageDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimTypeCoverageDscr, value, "ClaimTypeCoverageDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' As with the other Integer fields, 0 is the default, so it is omitted from serialized
        ''' output and is also what an absent member reads back as.
        ''' </summary>
        <DataField("choicepointclaimtype_id")> _
        <DataMember(Name:="ChoicePointClaimTypeId", EmitDefaultValue:=False)> _
        Protected m_ChoicePointClaimTypeId As Integer

        ''' <summary>
        ''' Numeric ID of the type of claim.
        ''' </summary>
        Public Property ChoicePointClaimTypeId() As Integer
            Get
                Return m_ChoicePointClaimTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ChoicePointClaimTypeId, value, "ChoicePointClaimTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' As a Byte, this holds only 0 to 255. The value 0, which the field has before any status
        ''' is set, is not among the listed statuses and is omitted on serialization.
        ''' </summary>
        <DataField("losshistorystatustype_id")> _
        <DataMember(Name:="LossHistoryStatusTypeId", EmitDefaultValue:=False)> _
        Protected m_LossHistoryStatusTypeId As Byte

        ''' <summary>
        ''' Status of the claim ( 1 - Open, 2 - Closed, 3 - Rejected )
        ''' </summary>
        Public Property LossHistoryStatusTypeId() As Byte
            Get
                Return m_LossHistoryStatusTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_LossHistoryStatusTypeId, value, "LossHistoryStatusTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' None of the five imported location strings are touched by the serialization handlers. An
        ''' empty value is therefore written as an empty string member rather than omitted, unlike
        ''' TypeOfLoss, LossDescription and ClaimTypeCoverageDscr.
        ''' </summary>
        <DataField("imported_location_address1")> _
        <DataMember(Name:="ImportedLocationAddress1", EmitDefaultValue:=False)> _
        Protected m_ImportedLocationAddress1 As String = String.Empty

        ''' <summary>
        ''' First line of address for location of loss
        ''' </summary>
        Public Property ImportedLocationAddress1() As String
            Get
                Return m_ImportedLocationAddress1
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportedLocationAddress1, value, "ImportedLocationAddress1", True)
            End Set
        End Property

        <DataField("imported_location_city")> _
        <DataMember(Name:="ImportedLocationCity", EmitDefaultValue:=False)> _
        Protected m_ImportedLocationCity As String = String.Empty

        ''' <summary>
        ''' City for location of loss
        ''' </summary>
        Public Property ImportedLocationCity() As String
            Get
                Return m_ImportedLocationCity
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportedLocationCity, value, "ImportedLocationCity", True)
            End Set
        End Property

        <DataField("imported_location_state_code")> _
        <DataMember(Name:="ImportedLocationStateCode", EmitDefaultValue:=False)> _
        Protected m_ImportedLocationStateCode As String = String.Empty

        ''' <summary>
        ''' 2-Character state code for location of loss.
        ''' </summary>
        Public Property ImportedLocationStateCode() As String
            Get
                Return m_ImportedLocationStateCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportedLocationStateCode, value, "ImportedLocationStateCode", True)
            End Set
        End Property

        <DataField("imported_location_zip")> _
        <DataMember(Name:="ImportedLocationZip", EmitDefaultValue:=False)> _
        Protected m_ImportedLocationZip As String = String.Empty

        ''' <summary>
        ''' Postal zip code for location of loss.
        ''' </summary>
        Public Property ImportedLocationZip() As String
            Get
                Return m_ImportedLocationZip
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportedLocationZip, value, "ImportedLocationZip", True)
            End Set
        End Property

        <DataField("imported_location_zipext")> _
        <DataMember(Name:="ImportedLocationZipExt", EmitDefaultValue:=False)> _
        Protected m_ImportedLocationZipExt As String = String.Empty

        ''' <summary>
        ''' Postal zip code extension for location of loss.
        ''' </summary>
        Public Property ImportedLocationZipExt() As String
            Get
                Return m_ImportedLocationZipExt
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportedLocationZipExt, value, "ImportedLocationZipExt", True)
            End Set
        End Property

        ''' <summary>
        ''' A ClaimFeatureNum of 0 is the default and is not emitted; a missing member deserializes
        ''' to 0 as well.
        ''' </summary>
        <DataField("claimfeature_num")> _
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' Claim feature number.
        ''' </summary>
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        <DataField("claimant_num")> _
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' Claimant number.
        ''' </summary>
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("aplusmatchtype_id")> _
        <DataMember(Name:="APlusMatchTypeId", EmitDefaultValue:=False)> _
        Protected m_APlusMatchTypeId As Integer

        ''' <summary>
        ''' Match type identifiyer from aplus.esp_common . (1 - not matched, 2 - best match insured, 3 - best match claimant )
        ''' </summary>
        Public Property APlusMatchTypeId() As Integer
            Get
                Return m_APlusMatchTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_APlusMatchTypeId, value, "APlusMatchTypeId", True)
            End Set
        End Property

        <DataField("added_users_id")> _
        <DataMember(Name:="AddedUsersId", EmitDefaultValue:=False)> _
        Protected m_AddedUsersId As Integer

        Public Property AddedUsersId() As Integer
            Get
                Return m_AddedUsersId
            End Get
            Set(ByVal value As Integer)
                ' Unlike every other setter in this class, this one calls SetFieldValue2 instead
                ' of SetFieldValue, with the same argument order.
                SetFieldValue2(m_AddedUsersId, value, "AddedUsersId", True)
            End Set
        End Property

#End Region

#Region " Serialization Handlers "

        ''' <summary>
        ''' Runs just before the serializer reads the fields. Blank text, including whitespace-only
        ''' text, is set to Nothing so that EmitDefaultValue:=False leaves those members out; for
        ''' example, a LossDescription of "   " is not written. The fields are changed directly, not
        ''' through the setters.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_TypeOfLoss) Then m_TypeOfLoss = Nothing
            If String.IsNullOrWhiteSpace(m_LossDescription) Then m_LossDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimTypeCoverageDscr) Then m_ClaimTypeCoverageDscr = Nothing

            'optional insdatetime fields are left unset
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after writing and undoes OnSerializingMethod so the live object goes back to
        ''' String.Empty. The round trip loses whitespace-only text: "   " was set to Nothing before
        ''' writing and becomes String.Empty here, not its old value.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_TypeOfLoss Is Nothing Then m_TypeOfLoss = String.Empty
            If m_LossDescription Is Nothing Then m_LossDescription = String.Empty
            If m_ClaimTypeCoverageDscr Is Nothing Then m_ClaimTypeCoverageDscr = String.Empty

            'optional insdatetime fields are left unset
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Runs after reading. A member omitted from the input, for example one dropped by
        ''' OnSerializingMethod on the writing side, leaves its field Nothing because initializers
        ''' did not run. These fields are reset to String.Empty so TypeOfLoss, LossDescription and
        ''' ClaimTypeCoverageDscr never return Nothing after a read.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' An explicit null in the incoming data is treated the same way as a missing member,
            ' so both end up as String.Empty.
            If m_TypeOfLoss Is Nothing Then m_TypeOfLoss = String.Empty
            If m_LossDescription Is Nothing Then m_LossDescription = String.Empty
            If m_ClaimTypeCoverageDscr Is Nothing Then m_ClaimTypeCoverageDscr = String.Empty

            'optional insdatetime fields are left unset
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()

        End Sub

#End Region

    End Class

End Namespace
