' Holds one form-version row as a serializable data object. Each field is tied to a table column
' by DataField and to a wire name by DataMember, and each public property exposes one field.
' Getters return the field directly, while every setter passes the field, the new value and a name
' string to the inherited SetFieldValue instead of assigning the field itself. The only logic of
' its own is in three serialization callbacks that share EditionVersion and the five InsDateTime
' fields. Before writing, blank values are put into their nothing state so emitDefaultValue:=False
' can leave them out; after writing or reading they are turned back to empty.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Configuration

    ''' <summary>
    ''' Marking the class with both Serializable and DataContract lets it go through the runtime
    ''' serializers as well as the data contract serializer, and the callbacks in the persistence
    ''' region run for both. Only DataMember fields take part in the data contract form. The last
    ''' DataTable argument is formversion_id, the same column m_FormVersionId is mapped to.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "FormVersion", "", "formversion_id")>
    Public Class FormVersion
        Inherits InsObject

        'All Fields should use DataField
        'All Field properties should use DataMember

        <DataField("formversion_id")>
        <DataMember(Name:="FormVersionId", emitDefaultValue:=False)>
        Protected m_FormVersionId As IdValue

        ''' <summary>
        ''' Integer and Boolean fields hold 0 or False when unset. Under emitDefaultValue:=False
        ''' those values are left out of data contract output and read back as 0 or False when
        ''' absent, so a receiver cannot tell a real 0 from a value that was never sent.
        ''' </summary>
        <DataField("form_id")>
        <DataMember(Name:="FormId", emitDefaultValue:=False)>
        Protected m_FormId As Integer

        <DataField("companystatelob_id")>
        <DataMember(Name:="CompanyStateLobId", emitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' The five InsDateTime fields are the ones the persistence callbacks switch between their
        ''' empty and nothing states. A date field added later is not normalised unless it is also
        ''' added to all three callbacks.
        ''' </summary>
        <DataField("edition_date")>
        <DataMember(Name:="EditionDate", emitDefaultValue:=False)>
        Protected m_EditionDate As InsDateTime

        <DataField("new_effective_date")>
        <DataMember(Name:="NewEffectiveDate", emitDefaultValue:=False)>
        Protected m_NewEffectiveDate As InsDateTime

        <DataField("ren_effective_date")>
        <DataMember(Name:="RenEffectiveDate", emitDefaultValue:=False)>
        Protected m_RenEffectiveDate As InsDateTime

        <DataField("new_expiration_date")>
        <DataMember(Name:="NewExpirationDate", emitDefaultValue:=False)>
        Protected m_NewExpirationDate As InsDateTime

        <DataField("ren_expiration_date")>
        <DataMember(Name:="RenExpirationDate", emitDefaultValue:=False)>
        Protected m_RenExpirationDate As InsDateTime

        <DataField("manual_form")>
        <DataMember(Name:="ManualForm", emitDefaultValue:=False)>
        Protected m_ManualForm As Boolean

        <DataField("print_form")>
        <DataMember(Name:="PrintForm", emitDefaultValue:=False)>
        Protected m_PrintForm As Boolean

        ''' <summary>
        ''' EditionVersion is the only string field here and the only one the callbacks convert
        ''' between whitespace, Nothing and String.Empty.
        ''' </summary>
        <DataField("edition_version")>
        <DataMember(Name:="EditionVersion", emitDefaultValue:=False)>
        Protected m_EditionVersion As String

        <DataField("printformtype_id")>
        <DataMember(Name:="PrintFormTypeId", emitDefaultValue:=False)>
        Protected m_PrintFormTypeId As Integer

        <DataField("print_ai_copy")>
        <DataMember(Name:="PrintAICopy", emitDefaultValue:=False)>
        Protected m_PrintAICopy As Boolean

        <DataField("print_agency_copy")>
        <DataMember(Name:="PrintAgencyCopy", emitDefaultValue:=False)>
        Protected m_PrintAgencyCopy As Boolean

        <DataField("print_insured_copy")>
        <DataMember(Name:="PrintInsuredCopy", emitDefaultValue:=False)>
        Protected m_PrintInsuredCopy As Boolean

        ''' <summary>
        ''' The column print_ho_copy is serialized as PrintHomeCopy. The DataMember Name fixes the
        ''' wire name independently of the column and field names, so renaming a field or property
        ''' leaves the contract unchanged, but changing Name changes it.
        ''' </summary>
        <DataField("print_ho_copy")>
        <DataMember(Name:="PrintHomeCopy", emitDefaultValue:=False)>
        Protected m_PrintHomeCopy As Boolean

        <DataField("print_sp_copy")>
        <DataMember(Name:="PrintSpecialPayorCopy", emitDefaultValue:=False)>
        Protected m_PrintSpecialPayorCopy As Boolean

        <DataField("print_once")>
        <DataMember(Name:="PrintOnce", emitDefaultValue:=False)>
        Protected m_PrintOnce As Boolean

        ''' <summary>
        ''' This field is mapped to column printtype_id but serialized as PrintType, and it is
        ''' exposed through a property of that same name.
        ''' </summary>
        <DataField("printtype_id")>
        <DataMember(Name:="PrintType", emitDefaultValue:=False)>
        Protected m_PrintType As Integer

        <DataField("excludefromdisplay")>
        <DataMember(Name:="ExcludeFromDisplay", emitDefaultValue:=False)>
        Protected m_ExcludeFromDisplay As Boolean

        ''' <summary>
        ''' Unlike m_FormVersionId, which is an IdValue, this form-version reference is a plain
        ''' Integer. It therefore defaults to 0 and, like the other Integer fields, is omitted from
        ''' data contract output when 0.
        ''' </summary>
        <DataField("new_formversion_id")>
        <DataMember(Name:="NewFormVersionId", emitDefaultValue:=False)>
        Protected m_NewFormVersionId As Integer

        <DataField("printonceperpackage")>
        <DataMember(Name:="PrintOncePerPackage", emitDefaultValue:=False)>
        Protected m_PrintOncePerPackage As Boolean

        <DataField("agency_print_dependent")>
        <DataMember(Name:="AgencyPrintDependent", emitDefaultValue:=False)>
        Protected m_AgencyPrintDependent As Boolean

        <DataField("print_claimant_copy")>
        <DataMember(Name:="PrintClaimantCopy", emitDefaultValue:=False)>
        Protected m_PrintClaimantCopy As Boolean

        <DataField("elios_ai_copy")>
        <DataMember(Name:="EliosAICopy", emitDefaultValue:=False)>
        Protected m_EliosAICopy As Boolean

        <DataField("formcategorytype_id")>
        <DataMember(Name:="FormCategoryTypeId", emitDefaultValue:=False)>
        Protected m_FormCategoryTypeId As Integer

        <DataField("onetimenotificationformtype_id")>
        <DataMember(Name:="OneTimeNotificationFormTypeId", emitDefaultValue:=False)>
        Protected m_OneTimeNotificationFormTypeId As Integer

        <DataField("print_billto_copy")>
        <DataMember(Name:="PrintBillToCopy", emitDefaultValue:=False)>
        Protected m_PrintBillToCopy As Boolean

        <DataField("multiyearformtype_id")>
        <DataMember(Name:="MultiYearFormTypeId", emitDefaultValue:=False)>
        Protected m_MultiYearFormTypeId As Integer

        <DataField("printlocation_insured_agency")>
        <DataMember(Name:="PrintLocationInsuredAgency", emitDefaultValue:=False)>
        Protected m_PrintLocationInsuredAgency As Boolean

        <DataField("printlocation_insured_home")>
        <DataMember(Name:="PrintLocationInsuredHome", emitDefaultValue:=False)>
        Protected m_PrintLocationInsuredHome As Boolean

        <DataField("is_claim_form")>
        <DataMember(Name:="IsClaimForm", emitDefaultValue:=False)>
        Protected m_IsClaimForm As Boolean

        <DataField("create_elios_on_ai_delete")>
        <DataMember(Name:="CreateEliosOnAIDelete", emitDefaultValue:=False)>
        Protected m_CreateEliosOnAIDelete As Boolean

        <DataField("can_email")>
        <DataMember(Name:="CanEmail", emitDefaultValue:=False)>
        Protected m_CanEmail As Boolean

        <DataField("formversion_group")>
        <DataMember(Name:="FormVersionGroup", emitDefaultValue:=False)>
        Protected m_FormVersionGroup As Integer

        <DataField("baseformcategorytype_id")>
        <DataMember(Name:="BaseFormCategoryTypeId", emitDefaultValue:=False)>
        Protected m_BaseFormCategoryTypeId As Integer

        ''' <summary>
        ''' This is the only Private field, so subclasses, which can reach every other field
        ''' directly, must use the EdocsTypeId property for it. Its DataMember attribute still puts
        ''' it in the data contract, because that serializer reads private members.
        ''' </summary>
        <DataField("edocstype_id")>
        <DataMember(Name:="EdocsTypeId", emitDefaultValue:=False)>
        Private m_EdocsTypeId As IdValue


        ''' <summary>
        ''' This constructor initialises no field beyond what the base constructor does, so
        ''' m_EditionVersion starts as Nothing until it is set or a serialization callback runs. The
        ''' data contract serializer does not call this constructor when it reads an object, which
        ''' is why OnDeserializedMethod fills in defaults.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        'All Fields should have public properties

        Public Property FormVersionId As IdValue
            Get
                ' Getters return the field as stored, with no defaulting. Callers see whatever
                ' SetFieldValue wrote or the callbacks normalised.
                Return m_FormVersionId
            End Get
            Set(value As IdValue)
                ' Every setter hands the field, the new value and a name to the inherited
                ' SetFieldValue rather than writing the field. Whatever that method does therefore
                ' happens on each property change. In this class the name passed always matches
                ' the property name, and a new property should follow the same pattern.
                SetFieldValue(m_FormVersionId, value, "FormVersionId")
            End Set
        End Property

        Public Property FormId As Integer
            Get
                Return m_FormId
            End Get
            Set(value As Integer)
                SetFieldValue(m_FormId, value, "FormId")
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId")
            End Set
        End Property

        Public Property EditionDate As InsDateTime
            Get
                Return m_EditionDate
            End Get
            Set(value As InsDateTime)
                ' Dates are stored as passed. The empty-versus-nothing handling lives only in the
                ' persistence callbacks, not in these setters.
                SetFieldValue(m_EditionDate, value, "EditionDate")
            End Set
        End Property

        Public Property NewEffectiveDate As InsDateTime
            Get
                Return m_NewEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_NewEffectiveDate, value, "NewEffectiveDate")
            End Set
        End Property

        Public Property RenEffectiveDate As InsDateTime
            Get
                Return m_RenEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RenEffectiveDate, value, "RenEffectiveDate")
            End Set
        End Property

        Public Property NewExpirationDate As InsDateTime
            Get
                Return m_NewExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_NewExpirationDate, value, "NewExpirationDate")
            End Set
        End Property

        Public Property RenExpirationDate As InsDateTime
            Get
                Return m_RenExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RenExpirationDate, value, "RenExpirationDate")
            End Set
        End Property

        Public Property ManualForm As Boolean
            Get
                Return m_ManualForm
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ManualForm, value, "ManualForm")
            End Set
        End Property

        Public Property PrintForm As Boolean
            Get
                Return m_PrintForm
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintForm, value, "PrintForm")
            End Set
        End Property

        Public Property EditionVersion As String
            Get
                Return m_EditionVersion
            End Get
            Set(value As String)
                ' This setter does no blank check. Whitespace-only text is changed to Nothing and
                ' then to String.Empty only by the serialization callbacks.
                SetFieldValue(m_EditionVersion, value, "EditionVersion")
            End Set
        End Property

        Public Property PrintFormTypeId As Integer
            Get
                Return m_PrintFormTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrintFormTypeId, value, "PrintFormTypeId")
            End Set
        End Property

        Public Property PrintAICopy As Boolean
            Get
                Return m_PrintAICopy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintAICopy, value, "PrintAICopy")
            End Set
        End Property

        Public Property PrintAgencyCopy As Boolean
            Get
                Return m_PrintAgencyCopy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintAgencyCopy, value, "PrintAgencyCopy")
            End Set
        End Property

        Public Property PrintInsuredCopy As Boolean
            Get
                Return m_PrintInsuredCopy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintInsuredCopy, value, "PrintInsuredCopy")
            End Set
        End Property

        Public Property PrintHomeCopy As Boolean
            Get
                Return m_PrintHomeCopy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintHomeCopy, value, "PrintHomeCopy")
            End Set
        End Property

        Public Property PrintSpecialPayorCopy As Boolean
            Get
                Return m_PrintSpecialPayorCopy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintSpecialPayorCopy, value, "PrintSpecialPayorCopy")
            End Set
        End Property

        Public Property PrintOnce As Boolean
            Get
                Return m_PrintOnce
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintOnce, value, "PrintOnce")
            End Set
        End Property

        Public Property PrintType As Integer
            Get
                Return m_PrintType
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrintType, value, "PrintType")
            End Set
        End Property

        Public Property ExcludeFromDisplay As Boolean
            Get
                Return m_ExcludeFromDisplay
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeFromDisplay, value, "ExcludeFromDisplay")
            End Set
        End Property

        Public Property NewFormVersionId As Integer
            Get
                Return m_NewFormVersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NewFormVersionId, value, "NewFormVersionId")
            End Set
        End Property

        Public Property PrintOncePerPackage As Boolean
            Get
                Return m_PrintOncePerPackage
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintOncePerPackage, value, "PrintOncePerPackage")
            End Set
        End Property

        Public Property AgencyPrintDependent As Boolean
            Get
                Return m_AgencyPrintDependent
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AgencyPrintDependent, value, "AgencyPrintDependent")
            End Set
        End Property

        Public Property PrintClaimantCopy As Boolean
            Get
                Return m_PrintClaimantCopy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintClaimantCopy, value, "PrintClaimantCopy")
            End Set
        End Property

        Public Property EliosAICopy As Boolean
            Get
                Return m_EliosAICopy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_EliosAICopy, value, "EliosAICopy")
            End Set
        End Property

        Public Property FormCategoryTypeId As Integer
            Get
                Return m_FormCategoryTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_FormCategoryTypeId, value, "FormCategoryTypeId")
            End Set
        End Property

        Public Property OneTimeNotificationFormTypeId As Integer
            Get
                Return m_OneTimeNotificationFormTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_OneTimeNotificationFormTypeId, value, "OneTimeNotificationFormTypeId")
            End Set
        End Property

        Public Property PrintBillToCopy As Boolean
            Get
                Return m_PrintBillToCopy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintBillToCopy, value, "PrintBillToCopy")
            End Set
        End Property

        Public Property MultiYearFormTypeId As Integer
            Get
                Return m_MultiYearFormTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_MultiYearFormTypeId, value, "MultiYearFormTypeId")
            End Set
        End Property

        Public Property PrintLocationInsuredAgency As Boolean
            Get
                Return m_PrintLocationInsuredAgency
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintLocationInsuredAgency, value, "PrintLocationInsuredAgency")
            End Set
        End Property

        Public Property PrintLocationInsuredHome As Boolean
            Get
                Return m_PrintLocationInsuredHome
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrintLocationInsuredHome, value, "PrintLocationInsuredHome")
            End Set
        End Property

        Public Property IsClaimForm As Boolean
            Get
                Return m_IsClaimForm
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsClaimForm, value, "IsClaimForm")
            End Set
        End Property

        Public Property CreateEliosOnAIDelete As Boolean
            Get
                Return m_CreateEliosOnAIDelete
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CreateEliosOnAIDelete, value, "CreateEliosOnAIDelete")
            End Set
        End Property

        Public Property CanEmail As Boolean
            Get
                Return m_CanEmail
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CanEmail, value, "CanEmail")
            End Set
        End Property

        Public Property FormVersionGroup As Integer
            Get
                Return m_FormVersionGroup
            End Get
            Set(value As Integer)
                SetFieldValue(m_FormVersionGroup, value, "FormVersionGroup")
            End Set
        End Property

        Public Property BaseFormCategoryTypeId As Integer
            Get
                Return m_BaseFormCategoryTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BaseFormCategoryTypeId, value, "BaseFormCategoryTypeId")
            End Set
        End Property

        Public Property EdocsTypeId As IdValue
            Get
                Return m_EdocsTypeId
            End Get
            Set(value As IdValue)
                ' EdocsTypeId uses the same SetFieldValue route as the Protected fields, even
                ' though its field is Private.
                SetFieldValue(m_EdocsTypeId, value, "EdocsTypeId")
            End Set
        End Property


#Region " Data Object Persistence "

        'DO NOT MODIFY CODE IN THIS REGION

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' This runs before the object is written. An empty or whitespace-only EditionVersion
            ' becomes Nothing, which emitDefaultValue:=False then leaves out of the data contract
            ' output. For example, "   " is not written at all rather than being sent as three
            ' spaces.
            If String.IsNullOrWhiteSpace(m_EditionVersion) Then m_EditionVersion = Nothing
            ' Each date that reports IsEmpty is switched to its nothing state before writing, the
            ' same treatment the string gets. These calls change the live object, so
            ' OnSerializedMethod must undo them.
            If m_EditionDate.IsEmpty Then m_EditionDate.SetToNothing()
            If m_NewEffectiveDate.IsEmpty Then m_NewEffectiveDate.SetToNothing()
            If m_RenEffectiveDate.IsEmpty Then m_RenEffectiveDate.SetToNothing()
            If m_NewExpirationDate.IsEmpty Then m_NewExpirationDate.SetToNothing()
            If m_RenExpirationDate.IsEmpty Then m_RenExpirationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' This runs after writing and reverses, on the same instance, what OnSerializingMethod
        ''' did, leaving the object with String.Empty and empty dates for its continued use.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' A whitespace value such as "   " was turned into Nothing before writing, so it comes
            ' back here as String.Empty, not as the original spaces.
            If m_EditionVersion Is Nothing Then m_EditionVersion = String.Empty
            ' Dates that were put into the nothing state before writing, or were already in it,
            ' are set to empty again.
            If m_EditionDate.IsNothing Then m_EditionDate.SetToEmpty()
            If m_NewEffectiveDate.IsNothing Then m_NewEffectiveDate.SetToEmpty()
            If m_RenEffectiveDate.IsNothing Then m_RenEffectiveDate.SetToEmpty()
            If m_NewExpirationDate.IsNothing Then m_NewExpirationDate.SetToEmpty()
            If m_RenExpirationDate.IsNothing Then m_RenExpirationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' This runs after reading. Members that were omitted from the input, as blank values are
        ''' on the writing side, keep their uninitialised state because no constructor ran, so they
        ''' are filled in here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Setting String.Empty and empty dates here makes an object that was written and then
            ' read match the one OnSerializedMethod leaves behind after writing.
            If m_EditionVersion Is Nothing Then m_EditionVersion = String.Empty
            If m_EditionDate.IsNothing Then m_EditionDate.SetToEmpty()
            If m_NewEffectiveDate.IsNothing Then m_NewEffectiveDate.SetToEmpty()
            If m_RenEffectiveDate.IsNothing Then m_RenEffectiveDate.SetToEmpty()
            If m_NewExpirationDate.IsNothing Then m_NewExpirationDate.SetToEmpty()
            If m_RenExpirationDate.IsNothing Then m_RenExpirationDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
