' Holds one policy form row together with its display, edition, print, category and key details,
' on top of the base PolicyForm data, with each field read from the column named in its DataField
' attribute. Each field is exposed through a plain property and sent by DataContract
' serialization, where most members are left out when they hold their default value. Three
' serialization callbacks work around every write: blank strings become Nothing just before
' writing so they are omitted, and are set back to empty afterward; after reading, missing strings
' are also filled in as empty. CopyToNewFormView builds an unsaved duplicate of a view that keeps
' the form content but clears the keys and processing state that tie it to a stored record.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.PolicyForms
    ''' <summary>
    ''' Serialized under the DataMember names below rather than the field names. For every member
    ''' marked EmitDefaultValue False, a value of Nothing, False, zero or the default Date is left
    ''' out of the output, and on reading that field then keeps its type default.
    ''' </summary>
    <Serializable, _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataFieldMissing("detailstatuscode_id")> _
    Public Class PolicyFormView
        Inherits PolicyForm

        ' fields
        <DataField("display_unit_dscr"), _
        DataMember(Name:="DisplayUnitDescription", EmitDefaultValue:=False)> _
        Protected m_DisplayUnitDescription As String

        <DataField("unit_dscr"), _
        DataMember(Name:="UnitDescription", EmitDefaultValue:=False)> _
        Protected m_UnitDescription As String

        <DataField("edition_date"), _
        DataMember(Name:="EditionDate", EmitDefaultValue:=False)> _
        Protected m_EditionDate As Date

        <DataField("edition_version"), _
        DataMember(Name:="EditionVersion", EmitDefaultValue:=False)> _
        Protected m_EditionVersion As String

        ''' <summary>
        ''' Loaded from the new_effective_date column but serialized as EffectiveDate;
        ''' ExpirationDate is paired with new_expiration_date in the same way.
        ''' </summary>
        <DataField("new_effective_date"), _
        DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As Date

        <DataField("form_description"), _
        DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        <DataField("listondec"), _
        DataMember(Name:="ListOnDec", EmitDefaultValue:=False)> _
        Protected m_ListOnDec As Boolean

        <DataField("formsortgroup_id"), _
        DataMember(Name:="FormSortGroupId", EmitDefaultValue:=False)> _
        Protected m_FormSortGroupId As Integer

        <DataField("formversion_group"), _
        DataMember(Name:="FormVersionGroupId", EmitDefaultValue:=False)> _
        Protected m_FormVersionGroupId As Integer

        ''' <summary>
        ''' Like the other Boolean flags marked EmitDefaultValue False, a False value is not
        ''' written, and a reader that finds the member missing gets False, so both cases look the
        ''' same.
        ''' </summary>
        <DataField("excludefromdisplay"), _
        DataMember(Name:="ExcludeFromDisplay", EmitDefaultValue:=False)> _
        Protected m_ExcludeFromDisplay As Boolean

        <DataField("key_name"), _
        DataMember(Name:="KeyName", EmitDefaultValue:=False)> _
        Protected m_KeyName As String

        <DataField("key_value"), _
        DataMember(Name:="KeyValue", EmitDefaultValue:=False)> _
        Protected m_KeyValue As String

        <DataField("formcategorytype_id"), _
        DataMember(Name:="FormCategoryTypeId", EmitDefaultValue:=False)> _
        Protected m_FormCategoryTypeId As Integer

        <DataField("multiyearformtype_id"), _
        DataMember(Name:="MultiYearFormTypeId", EmitDefaultValue:=False)> _
        Protected m_MultiYearFormTypeId As Integer

        <DataField("printlocation_insured_home"), _
        DataMember(Name:="PrintLocationInsuredHome", EmitDefaultValue:=False)> _
        Protected m_PrintLocationInsuredHome As Boolean

        <DataField("printlocation_insured_agency"), _
        DataMember(Name:="PrintLocationInsuredAgency", EmitDefaultValue:=False)> _
        Protected m_PrintLocationInsuredAgency As Boolean

        <DataField("printtype_id"), _
        DataMember(Name:="PrintType", EmitDefaultValue:=False)> _
        Protected m_PrintType As Integer

        <DataField("new_expiration_date"), _
        DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Protected m_ExpirationDate As Date

        ''' <summary>
        ''' The field and property are named PrintFormType, but the serialized member name is
        ''' PrintFormTypeId, so clients see the Id form.
        ''' </summary>
        <DataField("printformtype_id"), _
        DataMember(Name:="PrintFormTypeId", EmitDefaultValue:=False)> _
        Protected m_PrintFormType As Integer

        <DataField("fixed"), _
        DataMember(Name:="Fixed", EmitDefaultValue:=False)> _
        Protected m_Fixed As Boolean

        ''' <summary>
        ''' This member has no EmitDefaultValue setting, so it is written even when False, unlike
        ''' every other Boolean in this class.
        ''' </summary>
        <DataField("reprint_policy_package_form"), _
        DataMember(Name:="ReprintPolicyPackageForm")> _
        Protected m_ReprintPolicyPackageForm As Boolean

        ''' <summary>
        ''' This member has only a DataMember attribute and no DataField, so it travels with the
        ''' serialized object but has no column mapping here. CopyToNewFormView does not carry it
        ''' over to the copy.
        ''' </summary>
        <DataMember(Name:="Username")>
        Protected m_Username As String

        <DataField("printxml_is_closed", True), _
        DataMember(Name:="AlreadyExported", EmitDefaultValue:=False)> _
        Protected m_AlreadyExported As Boolean

#Region " Custom Properties "
        Public Property DisplayUnitDescription As String
            Get
                Return m_DisplayUnitDescription
            End Get
            Set(value As String)
                m_DisplayUnitDescription = value
            End Set
        End Property
        Public Property UnitDescription As String
            Get
                Return m_UnitDescription
            End Get
            Set(value As String)
                m_UnitDescription = value
            End Set
        End Property
        Public Property EditionDate As Date
            Get
                Return m_EditionDate
            End Get
            Set(value As Date)
                m_EditionDate = value
            End Set
        End Property
        Public Property EditionVersion As String
            Get
                Return m_EditionVersion
            End Get
            Set(value As String)
                m_EditionVersion = value
            End Set
        End Property
        Public Property EffectiveDate As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(value As Date)
                m_EffectiveDate = value
            End Set
        End Property
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
            End Set
        End Property
        Public Property ListOnDec As Boolean
            Get
                Return m_ListOnDec
            End Get
            Set(value As Boolean)
                m_ListOnDec = value
            End Set
        End Property
        ''' <summary>
        ''' VB names are case-insensitive, so m_formSortgroupId is the m_FormSortGroupId field
        ''' declared above; the same holds for the other lower-case field references in the
        ''' properties below.
        ''' </summary>
        Public Property FormSortGroupId As Integer
            Get
                Return m_formSortgroupId
            End Get
            Set(value As Integer)
                m_formSortgroupId = value
            End Set
        End Property
        Public Property FormVersionGroupId As Integer
            Get
                Return m_formVersionGroupId
            End Get
            Set(value As Integer)
                m_formVersionGroupId = value
            End Set
        End Property
        Public Property ExcludeFromDisplay As Boolean
            Get
                Return m_excludeFromDisplay
            End Get
            Set(value As Boolean)
                m_excludeFromDisplay = value
            End Set
        End Property
        Public Property KeyName As String
            Get
                Return m_keyName
            End Get
            Set(value As String)
                m_keyName = value
            End Set
        End Property
        Public Property KeyValue As String
            Get
                Return m_keyValue
            End Get
            Set(value As String)
                m_keyValue = value
            End Set
        End Property
        Public Property FormCategoryTypeId As Integer
            Get
                Return m_formCategoryTypeId
            End Get
            Set(value As Integer)
                m_formCategoryTypeId = value
            End Set
        End Property
        Public Property MultiYearFormTypeId As Integer
            Get
                Return m_multiYearFormTypeId
            End Get
            Set(value As Integer)
                m_multiYearFormTypeId = value
            End Set
        End Property
        Public Property PrintLocationInsuredHome As Boolean
            Get
                Return m_printLocationInsuredHome
            End Get
            Set(value As Boolean)
                m_printLocationInsuredHome = value
            End Set
        End Property
        Public Property PrintLocationInsuredAgency As Boolean
            Get
                Return m_printLocationInsuredAgency
            End Get
            Set(value As Boolean)
                m_printLocationInsuredAgency = value
            End Set
        End Property
        Public Property PrintType As Integer
            Get
                Return m_printType
            End Get
            Set(value As Integer)
                m_printType = value
            End Set
        End Property
        Public Property ExpirationDate As Date
            Get
                Return m_expirationDate
            End Get
            Set(value As Date)
                m_expirationDate = value
            End Set
        End Property
        Public Property PrintFormType As Integer
            Get
                Return m_printFormType
            End Get
            Set(value As Integer)
                m_printFormType = value
            End Set
        End Property
        Public Property Fixed As Boolean
            Get
                Return m_fixed
            End Get
            Set(value As Boolean)
                m_fixed = value
            End Set
        End Property
        Public Property ReprintPolicyPackageForm As Boolean
            Get
                Return m_reprintPolicyPackageForm
            End Get
            Set(value As Boolean)
                m_reprintPolicyPackageForm = value
            End Set
        End Property
        Public Property Username As String
            Get
                Return m_Username
            End Get
            Set(value As String)
                m_Username = value
            End Set
        End Property
        Public Property AlreadyExported As Boolean
            Get
                Return m_alreadyExported
            End Get
            Set(value As Boolean)
                ' Unlike every other setter in this class, this one does not assign the field
                ' directly but goes through the base SetFieldValue helper with the property name.
                ' Whatever that helper does on assignment therefore applies only to
                ' AlreadyExported, including the reset in CopyToNewFormView.
                SetFieldValue(Of Boolean)(m_alreadyExported, value, "AlreadyExported")
            End Set
        End Property

        Public Overrides Function ToString() As String
            ' Joins the base FormNumber with this view's Description. For example, FormNumber "AB
            ' 12" and Description "Liability" give "AB 12 - Liability"; a Description of Nothing
            ' is formatted as empty and gives "AB 12 - ".
            Return String.Format("{0} - {1}", FormNumber, Description)
        End Function

#End Region

#Region "OnSerializing/OnSerialized/OnDeserialized"
        'The next set of 3 methods will turn all Nothing into Empty string values
        'so that WCF doesn't need to serialize all empty values 
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' This runs just before writing. Empty or whitespace-only values are set to Nothing so
            ' that EmitDefaultValue False drops them from the output. For example, a KeyName of "
            ' " becomes Nothing here and is not written at all.
            If String.IsNullOrWhiteSpace(m_UnitDescription) Then m_UnitDescription = Nothing
            If String.IsNullOrWhiteSpace(m_EditionVersion) Then m_EditionVersion = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_KeyName) Then m_KeyName = Nothing
            If String.IsNullOrWhiteSpace(m_KeyValue) Then m_KeyValue = Nothing
            If String.IsNullOrWhiteSpace(m_Username) Then m_Username = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This runs after writing and turns the Nothing values set above into empty strings,
            ' so the object stays usable after it has been serialized. It does not bring back the
            ' original text, so a KeyName of "   " is "" from now on.
            If m_UnitDescription Is Nothing Then m_UnitDescription = String.Empty
            If m_EditionVersion Is Nothing Then m_EditionVersion = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_KeyName Is Nothing Then m_KeyName = String.Empty
            If m_KeyValue Is Nothing Then m_KeyValue = String.Empty
            If m_Username Is Nothing Then m_Username = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Members that were omitted on the wire are left as Nothing by the serializer; this
            ' sets those six strings to empty, so readers on the receiving side see "" rather than
            ' Nothing.
            If m_UnitDescription Is Nothing Then m_UnitDescription = String.Empty
            If m_EditionVersion Is Nothing Then m_EditionVersion = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_KeyName Is Nothing Then m_KeyName = String.Empty
            If m_KeyValue Is Nothing Then m_KeyValue = String.Empty
            If m_Username Is Nothing Then m_Username = String.Empty
        End Sub
#End Region

#Region "Copy To New Form View (based on a form view)"
        'Copy to New Form View (based on a form view) to a new form view
        Public Shared Function CopyToNewFormView( _
            ByVal formViewToCopy As PolicyFormView, _
            ByVal usersId As Integer) As PolicyFormView


            ' Builds an unsaved duplicate of formViewToCopy on behalf of the user given by
            ' usersId. The argument must not be Nothing, because the first property read would
            ' throw. View fields are copied as they are, while keys and processing state are reset
            ' below.
            Dim newFormView As New PolicyFormView
            With newFormView
                'set form view fields
                .DisplayUnitDescription = formViewToCopy.DisplayUnitDescription
                .UnitDescription = formViewToCopy.UnitDescription
                .EditionDate = formViewToCopy.EditionDate
                .EditionVersion = formViewToCopy.EditionVersion
                .EffectiveDate = formViewToCopy.EffectiveDate
                .Description = formViewToCopy.Description
                .ListOnDec = formViewToCopy.ListOnDec
                .FormSortGroupId = formViewToCopy.FormSortGroupId
                .FormVersionGroupId = formViewToCopy.FormVersionGroupId
                .ExcludeFromDisplay = formViewToCopy.ExcludeFromDisplay
                .KeyName = formViewToCopy.KeyName
                .KeyValue = formViewToCopy.KeyValue
                .FormCategoryTypeId = formViewToCopy.FormCategoryTypeId
                .MultiYearFormTypeId = formViewToCopy.MultiYearFormTypeId
                .PrintLocationInsuredHome = formViewToCopy.PrintLocationInsuredHome
                .PrintLocationInsuredAgency = formViewToCopy.PrintLocationInsuredAgency
                .PrintType = formViewToCopy.PrintType
                .ExpirationDate = formViewToCopy.ExpirationDate
                .PrintFormType = formViewToCopy.PrintFormType
                .Fixed = formViewToCopy.Fixed
                .ReprintPolicyPackageForm = formViewToCopy.ReprintPolicyPackageForm
                ' Cleared so that the copy counts as not yet exported, whatever the state of the
                ' source.
                .AlreadyExported = False
                'set PolicyForm fields
                .PolicyFormNum = 0
                .PackagePartNum = formViewToCopy.PackagePartNum
                .FormVersionId = formViewToCopy.FormVersionId

                ' Together with PolicyFormNum 0 set above, NewForm True, Processed False and
                ' PrintXmlId 0 mark the copy as a new record that has not been processed or
                ' printed, while its content fields keep the source values.
                .NewForm = True
                .SuppressPrint = formViewToCopy.SuppressPrint
                .XMLSuppressed = formViewToCopy.XMLSuppressed
                .Processed = False
                .PrintXmlId = 0
                .ImmediateFormTypeId = formViewToCopy.ImmediateFormTypeId
                .AttachmentReason = formViewToCopy.AttachmentReason
                .UsersId = usersId  'user that entered the new form
                .FormNumber = formViewToCopy.FormNumber
                .ManualForm = formViewToCopy.ManualForm
                ' A new empty collection is assigned here so that the loop below fills a list
                ' owned by the copy instead of the source's list; the assignment must come before
                ' the loop.
                .PolicyFormAdditionalInfo = New InsCollection(Of PolicyFormAdditionalInfo)

                .LegalFormName = formViewToCopy.LegalFormName
                .FormLevel = formViewToCopy.FormLevel
                .LevelNum = formViewToCopy.LevelNum
                .ClaimControlId = formViewToCopy.ClaimControlId
                .ClaimantNum = formViewToCopy.ClaimantNum
                .ClaimFeatureNum = formViewToCopy.ClaimFeatureNum
                .ClaimTransactionNum = formViewToCopy.ClaimTransactionNum
                .ClaimFormLevelId = formViewToCopy.ClaimFormLevelId
                .ESignRecipientTypes = formViewToCopy.ESignRecipientTypes


            End With

            'copy additional info
            Dim newFormViewAdditionalInfo As PolicyFormAdditionalInfo
            Dim origFormViewAddInfo As PolicyFormAdditionalInfo
            ' Each additional-info entry is rebuilt rather than reused, with both of its key
            ' numbers set to zero so it is stored as new. Only Description, DataTypeId and AddInfo
            ' carry over. An empty source list leaves the copy's list empty, while a source
            ' collection of Nothing makes the For Each throw.
            For Each origFormViewAddInfo In formViewToCopy.PolicyFormAdditionalInfo
                newFormViewAdditionalInfo = New PolicyFormAdditionalInfo
                With newFormViewAdditionalInfo
                    .PolicyFormNum = 0
                    .PolicyFormAdditionalInfoNum = 0
                    .Description = origFormViewAddInfo.Description
                    .DataTypeId = origFormViewAddInfo.DataTypeId
                    .AddInfo = origFormViewAddInfo.AddInfo
                End With
                newFormView.PolicyFormAdditionalInfo.Add(newFormViewAdditionalInfo)
            Next

            ' The copy is returned without being saved. Username and any base fields not assigned
            ' above keep the defaults of a new PolicyFormView.
            Return newFormView
        End Function

#End Region

    End Class
End Namespace
