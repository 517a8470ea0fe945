' Holds one initial-reserve rule row for claims: a set of identifying ids (company, state, lob,
' financial category, coverage, subcoverage, fault, loss type, severity), along with amounts,
' effective and expiration dates, text fields and increase settings. Each value lives in a field
' marked both for the DataField table mapping and for data-contract serialization. Each public
' property reads its field directly and writes through the inherited SetFieldValue with the
' property name. The three serialization callbacks work on the same fields. Before writing, they
' turn blank strings and empty dates into their nothing state so EmitDefaultValue drops them;
' after writing or reading, they turn them back into empty values, so code using the object sees
' empty rather than nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects


Namespace Objects.Claims

    ''' <summary>
    ''' Defines the ClaimInitialReserve Data Contract Object to be used for 
    ''' IC action.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimInitialReserve", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimInitialReserve", "claiminitialreserve_id", "company_id", "state_id", "lob_id", "claimfinancialcategory_id", "coveragecode_id", "subcoveragecode_id", "claimfault_id", "claimlosstype_id", "claimseverity_id", "days_apply_increase")>
    <DataFieldMissing("added_date", "pcadded_date")>
    Public Class ClaimInitialReserve
        Inherits InsObject

        ''' <summary>
        ''' Parameterless constructor for serialization use only
        ''' </summary>
        Sub New()

        End Sub

#Region "Properties"

        ''' <summary>
        ''' The serializer reads this field, not the property, so the getter's lazy creation does
        ''' not apply on the wire. If the id was never read or set, the field is still Nothing and,
        ''' with EmitDefaultValue False, is left out of the output.
        ''' </summary>
        <DataField("claiminitialreserve_id")>
        <DataMember(Name:="ClaimInitialReserveId", EmitDefaultValue:=False)>
        Protected m_ClaimInitialReserveId As IdValue

        Public Property ClaimInitialReserveId As IdValue
            Get
                ' The IdValue is created on first read so callers can use the id without a null
                ' check. Setting the property to Nothing clears it, and the next read creates a
                ' fresh IdValue again.
                If m_ClaimInitialReserveId Is Nothing Then
                    m_ClaimInitialReserveId = New IdValue()
                End If
                Return m_ClaimInitialReserveId
            End Get
            Set(value As IdValue)
                ' Writes go through SetFieldValue with the property name and True instead of
                ' assigning the field. Every setter in this class follows the same pattern, so
                ' keep it when adding properties.
                SetFieldValue(m_ClaimInitialReserveId, value, "ClaimInitialReserveId", True)
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue False on an Integer means a value of 0 is not written. When reading, an
        ''' absent element leaves the field at 0, so 0 and missing cannot be told apart; the same
        ''' holds for each Integer id below.
        ''' </summary>
        <DataField("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataField("state_id")>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer
        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        <DataField("lob_id")>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer
        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property

        <DataField("claimfinancialcategory_id")>
        <DataMember(Name:="ClaimFinancialCategoryId", EmitDefaultValue:=False)>
        Protected m_ClaimFinancialCategoryId As Integer
        Public Property ClaimFinancialCategoryId As Integer
            Get
                Return m_ClaimFinancialCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFinancialCategoryId, value, "ClaimFinancialCategoryId", True)
            End Set
        End Property

        <DataField("coveragecode_id")>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeId As Integer
        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        <DataField("subcoveragecode_id")>
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_SubCoverageCodeId As Integer
        Public Property SubCoverageCodeId As Integer
            Get
                Return m_SubCoverageCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SubCoverageCodeId, value, "SubCoverageCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the id, the getter returns the field as it stands. The callbacks below swap an
        ''' empty date for its nothing state before writing and swap it back afterwards.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime
        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The expiration date gets the same empty-to-nothing handling as the effective date in all
        ''' three callbacks.
        ''' </summary>
        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime
        Public Property ExpirationDate As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps amounts exact in base ten. With EmitDefaultValue False, an Amount of 0 is
        ''' omitted from the output and reads back as 0; the same applies to SuitAmount,
        ''' RepresentedAmount and IncreaseAmount.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Private m_Amount As Decimal
        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        <DataField("suit_amount")>
        <DataMember(Name:="SuitAmount", EmitDefaultValue:=False)>
        Private m_SuitAmount As Decimal
        Public Property SuitAmount As Decimal
            Get
                Return m_SuitAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_SuitAmount, value, "SuitAmount", True)
            End Set
        End Property

        <DataField("represented_amount")>
        <DataMember(Name:="RepresentedAmount", EmitDefaultValue:=False)>
        Private m_RepresentedAmount As Decimal
        Public Property RepresentedAmount As Decimal
            Get
                Return m_RepresentedAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_RepresentedAmount, value, "RepresentedAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' The Description property is backed by this field under three names: m_dscr in code, dscr
        ''' as the data field and Description as the contract member. Renaming one of them leaves
        ''' the other two unchanged.
        ''' </summary>
        <DataField("dscr", True)> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Private m_dscr As String
        Public Property Description As String
            Get
                Return m_dscr
            End Get
            Set(value As String)
                SetFieldValue(m_dscr, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' The data field name is used as spelled. The serialization callbacks normalize this
        ''' string together with the description and caption.
        ''' </summary>
        <DataField("claimfinacialcategory_dscr", True)> _
        <DataMember(Name:="ClaimFinancialCategoryDescription", EmitDefaultValue:=False)> _
        Private m_ClaimFinancialCategoryDescription As String
        Public Property ClaimFinancialCategoryDescription As String
            Get
                Return m_ClaimFinancialCategoryDescription
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimFinancialCategoryDescription, value, "ClaimFinancialCategoryDescription", True)
            End Set
        End Property

        <DataField("caption", True)> _
        <DataMember(Name:="Caption", EmitDefaultValue:=False)> _
        Private m_Caption As String
        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                SetFieldValue(m_Caption, value, "Caption", True)
            End Set
        End Property

        <DataField("claimlosstype_id")>
        <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLossTypeId As Integer
        Public Property ClaimLossTypeId As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLossTypeId, value, "ClaimLossTypeId", True)
            End Set
        End Property

        <DataField("claimfault_id")>
        <DataMember(Name:="ClaimFaultId", EmitDefaultValue:=False)>
        Protected m_ClaimFaultId As Integer
        Public Property ClaimFaultId As Integer
            Get
                Return m_ClaimFaultId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFaultId, value, "ClaimFaultId", True)
            End Set
        End Property

        <DataField("claimseverity_id")>
        <DataMember(Name:="ClaimSeverityId", EmitDefaultValue:=False)>
        Protected m_ClaimSeverityId As Integer
        Public Property ClaimSeverityId As Integer
            Get
                Return m_ClaimSeverityId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimSeverityId, value, "ClaimSeverityId", True)
            End Set
        End Property

        <DataField("increase_amount")>
        <DataMember(Name:="IncreaseAmount", EmitDefaultValue:=False)>
        Private m_IncreaseAmount As Decimal
        Public Property IncreaseAmount As Decimal
            Get
                Return m_IncreaseAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_IncreaseAmount, value, "IncreaseAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Short holds values from -32768 to 32767. Unlike the amounts and dates, this column is
        ''' also listed in the DataTable attribute.
        ''' </summary>
        <DataField("days_apply_increase")>
        <DataMember(Name:="DaysApplyIncrease", EmitDefaultValue:=False)>
        Protected m_DaysApplyIncrease As Short
        Public Property DaysApplyIncrease As Short
            Get
                Return m_DaysApplyIncrease
            End Get
            Set(value As Short)
                SetFieldValue(m_DaysApplyIncrease, value, "DaysApplyIncrease", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False, only True is written; an absent element reads back as
        ''' False.
        ''' </summary>
        <DataField("is_continual")>
        <DataMember(Name:="Is_Continual", EmitDefaultValue:=False)>
        Protected m_Is_Continual As Boolean
        Public Property Is_Continual As Boolean
            Get
                Return m_Is_Continual
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Is_Continual, value, "Is_Continual", True)
            End Set
        End Property

#End Region

#Region "Serialization Callback"

        ''' -----------------------------------------------------------------------------
        ''' Function: OnSerializing
        ''' <summary>
        ''' Called just prior to serialization, implies a new reference frame
        ''' </summary>
        ''' <param name="context">Streaming context</param>
        ''' -----------------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

            ' If string is empty, force it to null so XmlSerialization works correctly

            ' "" != "" according to the XSD definitions
            If String.IsNullOrWhiteSpace(m_dscr) Then
                ' A whitespace-only description, such as three spaces, becomes Nothing here and is
                ' therefore omitted. After OnSerializedMethod it comes back as an empty string,
                ' not the original spaces.
                m_dscr = Nothing
            End If

            ' The same rule applies to every string field in this contract. A new string member
            ' needs a matching block here and in both restore methods.
            If String.IsNullOrWhiteSpace(m_ClaimFinancialCategoryDescription) Then
                m_ClaimFinancialCategoryDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Caption) Then
                m_Caption = Nothing
            End If

            ' Empty dates are switched to their nothing state so they are omitted just like the
            ' strings. OnSerializedMethod and OnDeserializedMethod switch them back.
            If m_EffectiveDate.IsEmpty() Then
                m_EffectiveDate.SetToNothing()
            End If

            If m_ExpirationDate.IsEmpty() Then
                m_ExpirationDate.SetToNothing()
            End If

        End Sub

        ''' -----------------------------------------------------------------------------
        ''' Function: OnSerialized
        ''' <summary>
        ''' Called after all serialization work has been completed
        ''' This is a chance to change things back to they way they were before serializing
        ''' </summary>
        ''' <param name="context">Streaming context</param>
        ''' -----------------------------------------------------------------------------
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Change empty strings back to typical state
            If m_dscr Is Nothing Then
                ' This runs after the write, so the object in memory goes back to using empty
                ' strings. Without it, an object that had been serialized once would start
                ' returning Nothing from Description.
                m_dscr = String.Empty
            End If

            If m_ClaimFinancialCategoryDescription Is Nothing Then
                m_ClaimFinancialCategoryDescription = String.Empty
            End If

            If m_Caption Is Nothing Then
                m_Caption = String.Empty
            End If

            ' Dates set to nothing before writing are returned to their empty state, mirroring
            ' OnSerializingMethod.
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If

            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If

        End Sub

        ''' -----------------------------------------------------------------------------
        ''' Function: OnDeserialized
        ''' <summary>
        ''' Called after deserialization is complete
        ''' This is a chance to reset properties appropriately
        ''' </summary>
        ''' <param name="context">Streaming context</param>
        ''' -----------------------------------------------------------------------------
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Change empty strings back to typical state
            If m_dscr Is Nothing Then
                ' Members that were omitted on the wire arrive as Nothing, and the data-contract
                ' serializer does not run the constructor. This block is therefore where those
                ' strings get their empty value after reading.
                m_dscr = String.Empty
            End If
            If m_ClaimFinancialCategoryDescription Is Nothing Then
                m_ClaimFinancialCategoryDescription = String.Empty
            End If
            If m_Caption Is Nothing Then
                m_Caption = String.Empty
            End If
            ' Dates that arrived in their nothing state are set to empty, so after reading they
            ' match the state left by OnSerializedMethod.
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

End Namespace
