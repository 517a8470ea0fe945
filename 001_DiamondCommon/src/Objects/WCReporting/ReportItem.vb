' Holds one row of policy transaction data for reporting: policy number, state, status,
' transaction dates, reason and type ids, version and image numbers, plus a Checked flag. Unlike
' the portal classes it names no table through DataTable, and it derives from
' InsPolicyDetailTableObject. Its fields carry only DataField column names and DataMember wire
' names. Every property reads its field directly and writes through an inherited setter, and
' PackagePartNum alone uses SetFieldValue2 with an extra True argument. The three serialization
' callbacks are present but empty, so no value is normalized before or after serialization.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.WCReporting
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataFieldMissing("added_date")> Public Class ReportItem
        Inherits InsPolicyDetailTableObject

#Region "Fields"

        ''' <summary>
        ''' Checked has a DataMember but no DataField, so it travels in serialized form and is not
        ''' mapped to any column. As with every member here, EmitDefaultValue False means a False
        ''' value is simply left out.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Checked")> Protected m_Checked As Boolean
        ''' <summary>
        ''' The date fields are declared as Date and exposed as DateTime, which are the same type in
        ''' Visual Basic. A date left at its default of DateTime.MinValue is omitted from serialized
        ''' output.
        ''' </summary>
        <DataField("eff_date"), DataMember(EmitDefaultValue:=False, Name:="EffectiveDate")> Protected m_EffectiveDate As Date
        <DataField("exp_date"), DataMember(EmitDefaultValue:=False, Name:="ExpirationDate")> Protected m_ExpirationDate As Date
        ''' <summary>
        ''' PolicyNumber and State are strings, so they can be Nothing until set, while the numeric
        ''' and date fields start at 0 or DateTime.MinValue.
        ''' </summary>
        <DataField("policy"), DataMember(EmitDefaultValue:=False, Name:="PolicyNumber")> Protected m_PolicyNumber As String
        <DataField("policystatuscode_id"), DataMember(EmitDefaultValue:=False, Name:="PolicyStatusCodeId")> Protected m_PolicyStatusCodeId As Integer
        <DataField("state"), DataMember(EmitDefaultValue:=False, Name:="State")> Protected m_State As String
        ''' <summary>
        ''' The transaction, accounting and transaction effective and expiration dates map to their
        ''' own columns and are independent of EffectiveDate and ExpirationDate. Nothing in this
        ''' class checks that one range lies inside another or that any effective date precedes its
        ''' expiration.
        ''' </summary>
        <DataField("trans_date"), DataMember(EmitDefaultValue:=False, Name:="TransactionDate")> Protected m_TransactionDate As Date
        <DataField("accounting_date"), DataMember(EmitDefaultValue:=False, Name:="AccountingDate")> Protected m_AccountingDate As Date
        <DataField("teff_date"), DataMember(EmitDefaultValue:=False, Name:="TransactionEffectiveDate")> Protected m_TransactionEffectiveDate As Date
        <DataField("texp_date"), DataMember(EmitDefaultValue:=False, Name:="TransactionExpirationDate")> Protected m_TransactionExpirationDate As Date
        <DataField("transreason_id"), DataMember(EmitDefaultValue:=False, Name:="TransactionReasonId")> Protected m_TransactionReasonId As Integer
        <DataField("transreasoncategory_id"), DataMember(EmitDefaultValue:=False, Name:="TransactionReasonCategoryId")> Protected m_TransactionReasonCategoryId As Integer
        <DataField("transtype_id"), DataMember(EmitDefaultValue:=False, Name:="TransactionTypeId")> Protected m_TransactionTypeId As Integer
        <DataField("version_id"), DataMember(EmitDefaultValue:=False, Name:="VersionId")> Protected m_VersionId As Integer
        ''' <summary>
        ''' The DataField name here is written previmage_Num, with a capital N unlike the
        ''' neighbouring image columns, and it is used exactly as given.
        ''' </summary>
        <DataField("previmage_Num"), DataMember(EmitDefaultValue:=False, Name:="PrevImageNum")> Protected m_PrevImageNum As Integer
        <DataField("initialreapplyimage_num"), DataMember(EmitDefaultValue:=False, Name:="InitialReapplyImageNum")> Protected m_InitialReapplyImageNum As Integer
        <DataField("reappliedfromimage_num"), DataMember(EmitDefaultValue:=False, Name:="ReappliedFromImageNum")> Protected m_ReappliedFromImageNum As Integer
        ''' <summary>
        ''' UsePrevPrem is a plain Boolean; when False it is omitted from serialized output like the
        ''' other defaults.
        ''' </summary>
        <DataField("useprevprem"), DataMember(EmitDefaultValue:=False, Name:="UsePrevPrem")> Protected m_UsePrevPrem As Boolean
        <DataField("renewal_ver"), DataMember(EmitDefaultValue:=False, Name:="RenewalVer")> Protected m_RenewalVer As Integer
        <DataField("packagepart_num"), DataMember(EmitDefaultValue:=False, Name:="PackagePartNum")> Protected m_PackagePartNum As Integer

#End Region 'Fields

        ''' <summary>
        ''' The constructor sets nothing, so a new instance starts with every field at its type's
        ''' default.
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Properties"

        ''' <summary>
        ''' The Checked setter goes through SetFieldValue like the column-backed properties, even
        ''' though no column stands behind it.
        ''' </summary>
        Public Property Checked() As Boolean
            Get
                Return m_Checked
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Checked, value, "Checked")
            End Set
        End Property

        ''' <summary>
        ''' EffectiveDate and ExpirationDate accept any DateTime, and the setters enforce no
        ''' ordering between them.
        ''' </summary>
        Public Property EffectiveDate() As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As DateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property ExpirationDate() As DateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As DateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        Public Property PolicyStatusCodeId() As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyStatusCodeId, value, "PolicyStatusCodeId")
            End Set
        End Property

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(value As String)
                SetFieldValue(m_State, value, "State")
            End Set
        End Property

        Public Property TransactionDate() As DateTime
            Get
                Return m_TransactionDate
            End Get
            Set(value As DateTime)
                SetFieldValue(m_TransactionDate, value, "TransactionDate")
            End Set
        End Property

        Public Property AccountingDate() As DateTime
            Get
                Return m_AccountingDate
            End Get
            Set(value As DateTime)
                SetFieldValue(m_AccountingDate, value, "AccountingDate")
            End Set
        End Property

        Public Property TransactionEffectiveDate() As DateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(value As DateTime)
                SetFieldValue(m_TransactionEffectiveDate, value, "TransactionEffectiveDate")
            End Set
        End Property

        Public Property TransactionExpirationDate() As DateTime
            Get
                Return m_TransactionExpirationDate
            End Get
            Set(value As DateTime)
                SetFieldValue(m_TransactionExpirationDate, value, "TransactionExpirationDate")
            End Set
        End Property

        Public Property TransactionReasonId() As Integer
            Get
                Return m_TransactionReasonId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransactionReasonId, value, "TransactionReasonId")
            End Set
        End Property

        Public Property TransactionReasonCategoryId() As Integer
            Get
                Return m_TransactionReasonCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransactionReasonCategoryId, value, "TransactionReasonCategoryId")
            End Set
        End Property

        Public Property TransactionTypeId() As Integer
            Get
                Return m_TransactionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransactionTypeId, value, "TransactionTypeId")
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId")
            End Set
        End Property

        Public Property PrevImageNum() As Integer
            Get
                Return m_PrevImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevImageNum, value, "PrevImageNum")
            End Set
        End Property

        Public Property InitialReapplyImageNum() As Integer
            Get
                Return m_InitialReapplyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_InitialReapplyImageNum, value, "InitialReapplyImageNum")
            End Set
        End Property

        Public Property ReappliedFromImageNum() As Integer
            Get
                Return m_ReappliedFromImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReappliedFromImageNum, value, "ReappliedFromImageNum")
            End Set
        End Property

        Public Property UsePrevPrem() As Boolean
            Get
                Return m_UsePrevPrem
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UsePrevPrem, value, "UsePrevPrem")
            End Set
        End Property

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(value As Integer)
                SetFieldValue(m_RenewalVer, value, "RenewalVer")
            End Set
        End Property

        ''' <summary>
        ''' PackagePartNum is the only property written through SetFieldValue2 with a trailing True,
        ''' so its write path differs from every other property here. Check that method before
        ''' switching this setter to SetFieldValue.
        ''' </summary>
        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

#End Region 'Properties

#Region "Serialization"

        ''' <summary>
        ''' These hooks are empty, so nothing is normalized: Nothing strings and default dates and
        ''' numbers are written as omitted members and read back as Nothing or as type defaults.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        ''' <summary>
        ''' After reading, PolicyNumber and State stay Nothing if they were omitted, because this
        ''' callback does not turn them into String.Empty the way the portal Article does.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
#End Region 'Serialization

    End Class
End Namespace
