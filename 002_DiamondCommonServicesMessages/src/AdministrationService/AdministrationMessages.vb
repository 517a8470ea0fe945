' Declares the data and message contracts for administration service calls: reinsurer brokers,
' facultative coverages for a policy, agency secondary underwriters, unlocking user accounts, and
' authority templates and authorities. Each operation has its own namespace with a RequestData and
' ResponseData payload, plus Request and Response message classes that wrap those payloads through
' the generic RequestBase and ResponseBase. Row types normalize their strings in serializer
' callbacks, so blank text is left off the wire and Nothing never survives on either side.
' Collection getters create an empty collection on first read, so callers can add items without
' checking for Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Administration
Imports Diamond.Common.Enums.PolicyCenterEnums
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Eventing

Namespace AdministrationService
    ''' <summary>
    ''' One row of a reinsurer company broker list. Each field carries two names: a snake_case
    ''' DataField name, and a DataMember wire name set from the public property through NameOf, so
    ''' renaming a property renames its serialized element. All members use EmitDefaultValue:=False,
    ''' so a zero id, a zero type, Active = False and Nothing strings are omitted from the payload
    ''' and read back as their defaults.
    ''' </summary>
    <DataContract>
    Public Class ReinsurerCompanyBrokerListData
        Inherits Objects.InsObject

        <Attributes.DataField("reinsurancecompanybroker_id")>
        <DataMember(EmitDefaultValue:=False, Name:=NameOf(ReinsuranceCompanyBrokerId))>
        Private m_ReinsuranceCompanyBrokerId As Integer

        ''' <summary>
        ''' Byte, so the type id is limited to 0 to 255; 0 is not emitted, and a receiver sees it as
        ''' 0 because the element is absent.
        ''' </summary>
        <Attributes.DataField("reinsurancecompanytype_id")>
        <DataMember(EmitDefaultValue:=False, Name:=NameOf(ReinsuranceCompanyTypeId))>
        Private m_ReinsuranceCompanyTypeId As Byte

        ''' <summary>
        ''' False is the default value and is never written, so an inactive row and a row with no
        ''' Active element deserialize the same way.
        ''' </summary>
        <Attributes.DataField("active")>
        <DataMember(EmitDefaultValue:=False, Name:=NameOf(Active))>
        Private m_Active As Boolean

        ''' <summary>
        ''' These three strings are normalized by the callbacks at the end of the class, so the
        ''' properties return String.Empty rather than Nothing after any serialize or deserialize
        ''' pass.
        ''' </summary>
        <Attributes.DataField("display_name")>
        <DataMember(EmitDefaultValue:=False, Name:=NameOf(DisplayName))>
        Private m_DisplayName As String

        <Attributes.DataField("city")>
        <DataMember(EmitDefaultValue:=False, Name:=NameOf(City))>
        Private m_City As String

        <Attributes.DataField("state")>
        <DataMember(EmitDefaultValue:=False, Name:=NameOf(State))>
        Private m_State As String

        Public Property ReinsuranceCompanyBrokerId As Integer
            Get
                Return m_ReinsuranceCompanyBrokerId
            End Get
            Set(ByVal value As Integer)
                m_ReinsuranceCompanyBrokerId = value
            End Set
        End Property

        Public Property ReinsuranceCompanyTypeId As Byte
            Get
                Return m_ReinsuranceCompanyTypeId
            End Get
            Set(ByVal value As Byte)
                m_ReinsuranceCompanyTypeId = value
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                m_Active = value
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                m_DisplayName = value
            End Set
        End Property

        Public Property City As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before the serializer writes the fields. Empty or whitespace-only strings are set
        ''' to Nothing so EmitDefaultValue:=False drops them; for example, a City of "   " produces
        ''' no City element at all. This changes the live instance, and OnSerializedMethod below
        ''' relies on that.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing values from OnSerializingMethod back into
        ''' String.Empty. The original whitespace is not restored: a State of "  " before sending
        ''' reads as "" afterwards on the sending side too.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization does not run constructors or field initializers, so a string missing
        ''' from the payload arrives as Nothing. It becomes String.Empty here, which gives readers
        ''' the same non-Nothing guarantee on both ends.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
        End Sub
    End Class

    Namespace SaveReinsurerCompanyBroker
        ''' <summary>
        ''' Carries a single broker object to save. There is no lazy creation, so a request sent
        ''' without a broker deserializes with this property as Nothing.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(ReinsurerCompanyBroker))>
            Private m_ReinsurerCompanyBroker As Objects.Administration.ReinsuranceCompanyBroker

            Public Property ReinsurerCompanyBroker As Objects.Administration.ReinsuranceCompanyBroker
                Get
                    Return m_ReinsurerCompanyBroker
                End Get
                Set(ByVal value As Objects.Administration.ReinsuranceCompanyBroker)
                    m_ReinsurerCompanyBroker = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Success is a Boolean with EmitDefaultValue:=False, so False is never written; a failed
        ''' result and a response without the element both read back as False.
        ''' </summary>
        <DataContract>
        Public Class ResponseData
            Inherits ResponseDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Success))>
            Private m_Success As Boolean

            Public Property Success As Boolean
                Get
                    Return m_Success
                End Get
                Set(ByVal value As Boolean)
                    m_Success = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Message wrapper for the save call. The payload is carried through RequestBase(Of
        ''' RequestData), and WrapperName gives this operation's request a wrapper element distinct
        ''' from every other operation in this file.
        ''' </summary>
        <MessageContract(WrapperName:="SaveReinsurerCompanyBroker.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        ''' <summary>
        ''' Response counterpart of the wrapper above, carrying ResponseData through ResponseBase
        ''' under its own wrapper name.
        ''' </summary>
        <MessageContract(WrapperName:="SaveReinsurerCompanyBroker.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace LoadReinsuranceFacultativeCoverages
        ''' <summary>
        ''' Identifies the policy whose facultative coverages are loaded. A PolicyId of 0 is not
        ''' emitted, so the receiving side sees 0 whether the caller set it to 0 or left it unset.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(PolicyId))>
            Private m_PolicyId As Integer

            Public Property PolicyId As Integer
                Get
                    Return m_PolicyId
                End Get
                Set(ByVal value As Integer)
                    m_PolicyId = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' One coverage code row in the facultative coverage response. It uses the same pattern as
        ''' ReinsurerCompanyBrokerListData: DataField names next to NameOf wire names, and callbacks
        ''' that keep the three strings from being Nothing.
        ''' </summary>
        <DataContract>
        Public Class DataItem
            Inherits Objects.InsObject

            <Attributes.DataField("coveragecode_id")>
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(CoverageCodeId))>
            Private m_CoverageCodeId As Integer

            <Attributes.DataField("coveragecode")>
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(CoverageCode))>
            Private m_CoverageCode As String

            <Attributes.DataField("caption")>
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Caption))>
            Private m_Caption As String

            <Attributes.DataField("asl_id")>
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AslId))>
            Private m_AslId As Integer

            ''' <summary>
            ''' The DataField name here is "description", while the wire name is Asl. Code that maps
            ''' by DataField uses "description", but clients see the value as Asl.
            ''' </summary>
            <Attributes.DataField("description")>
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Asl))>
            Private m_Asl As String

            Public Property CoverageCodeId As Integer
                Get
                    Return m_CoverageCodeId
                End Get

                Set(ByVal value As Integer)
                    m_CoverageCodeId = value
                End Set
            End Property

            Public Property CoverageCode As String
                Get
                    Return m_CoverageCode
                End Get

                Set(ByVal value As String)
                    m_CoverageCode = value
                End Set
            End Property

            Public Property Caption As String
                Get
                    Return m_Caption
                End Get

                Set(ByVal value As String)
                    m_Caption = value
                End Set
            End Property

            Public Property AslId As Integer
                Get
                    Return m_AslId
                End Get

                Set(ByVal value As Integer)
                    m_AslId = value
                End Set
            End Property

            Public Property Asl As String
                Get
                    Return m_Asl
                End Get

                Set(ByVal value As String)
                    m_Asl = value
                End Set
            End Property

            ''' <summary>
            ''' Same normalization as the broker list row: blank CoverageCode, Caption and Asl
            ''' become Nothing so they are omitted from the payload.
            ''' </summary>
            <OnSerializing>
            Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
                If String.IsNullOrWhiteSpace(m_CoverageCode) Then m_CoverageCode = Nothing
                If String.IsNullOrWhiteSpace(m_Caption) Then m_Caption = Nothing
                If String.IsNullOrWhiteSpace(m_Asl) Then m_Asl = Nothing
            End Sub

            ''' <summary>
            ''' Restores String.Empty after writing. A whitespace-only caption on the sender
            ''' therefore becomes "".
            ''' </summary>
            <OnSerialized>
            Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
                If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
                If m_Caption Is Nothing Then m_Caption = String.Empty
                If m_Asl Is Nothing Then m_Asl = String.Empty
            End Sub

            ''' <summary>
            ''' Fills in String.Empty for any of the three strings that were absent from the
            ''' incoming payload.
            ''' </summary>
            <OnDeserialized>
            Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
                If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
                If m_Caption Is Nothing Then m_Caption = String.Empty
                If m_Asl Is Nothing Then m_Asl = String.Empty
            End Sub
        End Class

        ''' <summary>
        ''' KnownType registers DataItem with the serializer, so items in the CoverageCodes
        ''' collection can be read back as DataItem.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(DataItem))>
        Public Class ResponseData
            Inherits ResponseDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(CoverageCodes))>
            Private m_CoverageCodes As Objects.InsCollection(Of DataItem)

            Public Property CoverageCodes As Objects.InsCollection(Of DataItem)
                Get
                    ' Creating the collection on first read lets callers add items without a
                    ' Nothing check. The serializer reads the field, not the property, so a
                    ' response whose collection was never touched sends no CoverageCodes element,
                    ' while one that was read here first sends an empty element. Both cases read
                    ' back as an empty collection through this getter.
                    If m_CoverageCodes Is Nothing Then m_CoverageCodes = New Objects.InsCollection(Of DataItem)
                    Return m_CoverageCodes
                End Get
                Set(ByVal value As Objects.InsCollection(Of DataItem))
                    m_CoverageCodes = value
                End Set
            End Property

            ''' <summary>
            ''' These three hooks are wired to the serializer but do no work. The default for a
            ''' missing collection comes from the lazy getter instead.
            ''' </summary>
            <OnSerializing>
            Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            End Sub

            <OnSerialized>
            Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            End Sub

            <OnDeserialized>
            Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            End Sub
        End Class

        ''' <summary>
        ''' Request wrapper for loading coverages; it pairs with the Response below through the
        ''' matching wrapper-name prefix.
        ''' </summary>
        <MessageContract(WrapperName:="LoadReinsuranceFacultativeCoverages.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="LoadReinsuranceFacultativeCoverages.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace SaveAgencySecondaryUnderwriter

        ''' <summary>
        ''' The same collection type appears in both the request and the response, so the saved
        ''' underwriters can be returned in the same shape they were sent.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AgencySecondaryUnderwriters))>
            Private m_AgencySecondaryUnderwriters As Objects.InsCollection(Of Objects.Policy.Agency.AgencySecondaryUnderwriter)

            Public Property AgencySecondaryUnderwriters As Objects.InsCollection(Of Objects.Policy.Agency.AgencySecondaryUnderwriter)
                Get
                    ' Lazy creation keeps this getter from returning Nothing. An untouched field
                    ' is still omitted on the wire because the serializer reads the field
                    ' directly.
                    If m_AgencySecondaryUnderwriters Is Nothing Then m_AgencySecondaryUnderwriters = New Objects.InsCollection(Of Objects.Policy.Agency.AgencySecondaryUnderwriter)
                    Return m_AgencySecondaryUnderwriters
                End Get

                Set(value As Objects.InsCollection(Of Objects.Policy.Agency.AgencySecondaryUnderwriter))
                    ' Unlike most setters in this file, this one does not store the value
                    ' directly. It goes through the inherited SetFieldValue helper, passing the
                    ' field, the new value, the property name and False.
                    SetFieldValue(m_AgencySecondaryUnderwriters, value, NameOf(AgencySecondaryUnderwriters), False)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Response form of the secondary underwriter collection. It has the same lazy getter and
        ''' uses SetFieldValue in its setter, as the request does.
        ''' </summary>
        <DataContract>
        Public Class ResponseData
            Inherits ResponseDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AgencySecondaryUnderwriters))>
            Private m_AgencySecondaryUnderwriters As Objects.InsCollection(Of Objects.Policy.Agency.AgencySecondaryUnderwriter)

            Public Property AgencySecondaryUnderwriters As Objects.InsCollection(Of Objects.Policy.Agency.AgencySecondaryUnderwriter)
                Get
                    If m_AgencySecondaryUnderwriters Is Nothing Then m_AgencySecondaryUnderwriters = New Objects.InsCollection(Of Objects.Policy.Agency.AgencySecondaryUnderwriter)
                    Return m_AgencySecondaryUnderwriters
                End Get

                Set(value As Objects.InsCollection(Of Objects.Policy.Agency.AgencySecondaryUnderwriter))
                    ' Assignment goes through SetFieldValue with the same arguments as the
                    ' request's setter.
                    SetFieldValue(m_AgencySecondaryUnderwriters, value, NameOf(AgencySecondaryUnderwriters), False)
                End Set
            End Property

        End Class

        <MessageContract(WrapperName:="SaveAgencySecondaryUnderwriter.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="SaveAgencySecondaryUnderwriter.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace UnlockUserAccount
        ''' <summary>
        ''' Uses an auto-property with DataMember and no explicit Name, so the serializer goes
        ''' through the property and the wire name is User. A Nothing user is omitted and reads back
        ''' as Nothing.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase

            <DataMember(EmitDefaultValue:=False)>
            Public Property User As Objects.User
        End Class

        ''' <summary>
        ''' Returns a User object to the caller. As in the request, a missing element leaves the
        ''' property as Nothing, because there is no lazy creation.
        ''' </summary>
        <DataContract>
        Public Class ResponseData
            Inherits ResponseDataBase

            <DataMember(EmitDefaultValue:=False)>
            Public Property User As Objects.User
        End Class

        ''' <summary>
        ''' Request wrapper for the unlock call; its wrapper name matches the response's prefix.
        ''' </summary>
        <MessageContract(WrapperName:="UnlockUserAccount.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="UnlockUserAccount.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace AddAuthorityTemplateAuthority
        ''' <summary>
        ''' Carries one authority template authority record to add. KnownType registers
        ''' AuthorityTemplateAuthority with the serializer for this payload.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(AuthorityTemplateAuthority))>
        Public Class RequestData
            Inherits RequestDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplateAuthorityRecord))>
            Private m_AuthorityTemplateAuthorityRecord As AuthorityTemplateAuthority

            Public Property AuthorityTemplateAuthorityRecord() As AuthorityTemplateAuthority
                Get
                    ' Returns Nothing when no record was sent, because this getter does no lazy
                    ' creation.
                    Return m_AuthorityTemplateAuthorityRecord
                End Get
                Set(ByVal value As AuthorityTemplateAuthority)
                    m_AuthorityTemplateAuthorityRecord = value
                End Set
            End Property
        End Class
        ''' <summary>
        ''' The only data member is Success, whose False value is omitted on the wire and read back
        ''' as False.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(AuthorityTemplateAuthority))>
        Public Class ResponseData
            Inherits ResponseDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Success))>
            Private m_Success As Boolean

            Public Property Success As Boolean
                Get
                    Return m_Success
                End Get
                Set(ByVal value As Boolean)
                    m_Success = value
                End Set
            End Property
        End Class

        <MessageContract(WrapperName:="AddAuthorityTemplateAuthority.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="AddAuthorityTemplateAuthority.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace
    Namespace DeleteAuthorityTemplate
        ''' <summary>
        ''' Identifies the template to delete by id. An id of 0 is not emitted, so the receiver
        ''' cannot tell it apart from an unset id.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplateID))>
            Private m_AuthorityTemplateID As Integer

            Public Property AuthorityTemplateID As Integer
                Get
                    Return m_AuthorityTemplateID
                End Get
                Set(ByVal value As Integer)
                    m_AuthorityTemplateID = value
                End Set
            End Property
        End Class
        ''' <summary>
        ''' Reports the outcome only through Success, which defaults to False when absent.
        ''' </summary>
        <DataContract>
        Public Class ResponseData
            Inherits ResponseDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Success))>
            Private m_Success As Boolean

            Public Property Success As Boolean
                Get
                    Return m_Success
                End Get
                Set(ByVal value As Boolean)
                    m_Success = value
                End Set
            End Property
        End Class

        <MessageContract(WrapperName:="DeleteAuthorityTemplate.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="DeleteAuthorityTemplate.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace LoadAuthorityTemplateAllAuthorities
        ''' <summary>
        ''' Both ids default to 0 and are omitted from the payload when they are 0. The explicit = 0
        ''' initializers match the Integer default and do not run during deserialization.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityGroupID))>
            Private m_AuthorityGroupID As Integer = 0
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplateID))>
            Private m_AuthorityTemplateID As Integer = 0

            Public Property AuthorityGroupID As Integer
                Get
                    Return m_AuthorityGroupID
                End Get
                Set(ByVal value As Integer)
                    m_AuthorityGroupID = value
                End Set
            End Property

            Public Property AuthorityTemplateID As Integer
                Get
                    Return m_AuthorityTemplateID
                End Get
                Set(ByVal value As Integer)
                    m_AuthorityTemplateID = value
                End Set
            End Property
        End Class

        <DataContract>
        <KnownType(GetType(AuthorityTemplateAllAuthorities))>
        Public Class ResponseData
            Inherits ResponseDataBase

            ''' <summary>
            ''' The New initializer runs only when the object is built with New. Deserialization
            ''' skips it, so if an incoming response lacks this element the field is Nothing. Unlike
            ''' the lazy getters elsewhere in this file, the getter below returns that Nothing as
            ''' is.
            ''' </summary>
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplateAllAuthoritiesRecords))>
            Private m_AuthorityTemplateAllAuthoritiesRecords As New Objects.InsCollection(Of AuthorityTemplateAllAuthorities)

            Public Property AuthorityTemplateAllAuthoritiesRecords As Objects.InsCollection(Of AuthorityTemplateAllAuthorities)
                Get
                    Return m_AuthorityTemplateAllAuthoritiesRecords
                End Get
                Set(ByVal value As Objects.InsCollection(Of AuthorityTemplateAllAuthorities))
                    m_AuthorityTemplateAllAuthoritiesRecords = value
                End Set
            End Property
        End Class

        <MessageContract(WrapperName:="LoadAuthorityTemplateAllAuthorities.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="LoadAuthorityTemplateAllAuthorities.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class

    End Namespace

    Namespace LoadAuthorityTemplates
        ''' <summary>
        ''' Has no members of its own; only what RequestDataBase defines is sent for this call.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase

        End Class

        ''' <summary>
        ''' Returns the template list together with a Success flag. KnownType registers
        ''' AuthorityTemplate with the serializer for the collection items.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(AuthorityTemplate))>
        Public Class ResponseData
            Inherits ResponseDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplates))>
            Private m_AuthorityTemplates As Objects.InsCollection(Of AuthorityTemplate)

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Success))>
            Private m_Success As Boolean

            Public Property AuthorityTemplates() As Objects.InsCollection(Of AuthorityTemplate)
                Get
                    ' Lazily creates the list, so callers never receive Nothing even when the
                    ' response carried no templates.
                    If m_AuthorityTemplates Is Nothing Then m_AuthorityTemplates = New Objects.InsCollection(Of AuthorityTemplate)
                    Return m_AuthorityTemplates
                End Get
                Set(ByVal value As Objects.InsCollection(Of AuthorityTemplate))
                    m_AuthorityTemplates = value
                End Set
            End Property

            Public Property Success As Boolean
                Get
                    Return m_Success
                End Get
                Set(ByVal value As Boolean)
                    m_Success = value
                End Set
            End Property

            ''' <summary>
            ''' Serializer hooks that do no work; the empty-list default comes from the getter
            ''' above.
            ''' </summary>
            <OnSerializing>
            Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            End Sub

            <OnSerialized>
            Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            End Sub

            <OnDeserialized>
            Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            End Sub

        End Class

        <MessageContract(WrapperName:="LoadAuthorityTemplates.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="LoadAuthorityTemplates.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace RemoveAuthorityTemplateAuthority
        ''' <summary>
        ''' Carries the record to remove, in the same shape as the AddAuthorityTemplateAuthority
        ''' request.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(AuthorityTemplateAuthority))>
        Public Class RequestData
            Inherits RequestDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplateAuthorityRecord))>
            Private m_AuthorityTemplateAuthorityRecord As AuthorityTemplateAuthority
            Public Property AuthorityTemplateAuthorityRecord() As AuthorityTemplateAuthority
                Get
                    Return m_AuthorityTemplateAuthorityRecord
                End Get
                Set(ByVal value As AuthorityTemplateAuthority)
                    m_AuthorityTemplateAuthorityRecord = value
                End Set
            End Property
        End Class
        ''' <summary>
        ''' Reports removal only through Success, whose False value is never written.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(AuthorityTemplateAuthority))>
        Public Class ResponseData
            Inherits ResponseDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Success))>
            Private m_Success As Boolean

            Public Property Success As Boolean
                Get
                    Return m_Success
                End Get
                Set(ByVal value As Boolean)
                    m_Success = value
                End Set
            End Property
        End Class

        <MessageContract(WrapperName:="RemoveAuthorityTemplateAuthority.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="RemoveAuthorityTemplateAuthority.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace SaveAuthorityTemplate
        ''' <summary>
        ''' The getter here does not create a default, so an unset template is sent as nothing and
        ''' reads back as Nothing.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplate))>
            Private m_AuthorityTemplate As Objects.Administration.AuthorityTemplate

            Public Property AuthorityTemplate As Objects.Administration.AuthorityTemplate
                Get
                    Return m_AuthorityTemplate
                End Get
                Set(ByVal value As Objects.Administration.AuthorityTemplate)
                    m_AuthorityTemplate = value
                End Set
            End Property
        End Class
        ''' <summary>
        ''' Returns the saved template along with Success.
        ''' </summary>
        <DataContract>
        Public Class ResponseData
            Inherits ResponseDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplate))>
            Private m_AuthorityTemplate As Objects.Administration.AuthorityTemplate

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Success))>
            Private m_Success As Boolean

            Public Property AuthorityTemplate As Objects.Administration.AuthorityTemplate
                Get
                    ' Reading this property never yields Nothing. A default AuthorityTemplate is
                    ' created instead, so a Nothing check cannot detect that the response carried
                    ' no template.
                    If m_AuthorityTemplate Is Nothing Then m_AuthorityTemplate = New Objects.Administration.AuthorityTemplate
                    Return m_AuthorityTemplate
                End Get
                Set(ByVal value As Objects.Administration.AuthorityTemplate)
                    m_AuthorityTemplate = value
                End Set
            End Property

            Public Property Success As Boolean
                Get
                    Return m_Success
                End Get
                Set(ByVal value As Boolean)
                    m_Success = value
                End Set
            End Property

        End Class

        <MessageContract(WrapperName:="SaveAuthorityTemplate.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="SaveAuthorityTemplate.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace SaveAuthorityTemplateAuthority
        ''' <summary>
        ''' Carries one template authority to save, with no lazy default: a request without it
        ''' deserializes as Nothing.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AuthorityTemplateAuthority))>
            Private m_AuthorityTemplateAuthority As Objects.Administration.AuthorityTemplateAuthority

            Public Property AuthorityTemplateAuthority As Objects.Administration.AuthorityTemplateAuthority
                Get
                    Return m_AuthorityTemplateAuthority
                End Get
                Set(ByVal value As Objects.Administration.AuthorityTemplateAuthority)
                    m_AuthorityTemplateAuthority = value
                End Set
            End Property
        End Class
        ''' <summary>
        ''' Success is the only result, and it is False when the element is absent.
        ''' </summary>
        <DataContract>
        Public Class ResponseData
            Inherits ResponseDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(Success))>
            Private m_Success As Boolean

            Public Property Success As Boolean
                Get
                    Return m_Success
                End Get
                Set(ByVal value As Boolean)
                    m_Success = value
                End Set
            End Property
        End Class

        <MessageContract(WrapperName:="SaveAuthorityTemplateAuthority.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="SaveAuthorityTemplateAuthority.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace LoadAllAuthorities
        ''' <summary>
        ''' Has no request members of its own beyond those in RequestDataBase.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase

        End Class

        ''' <summary>
        ''' KnownType registers Authority with the serializer for the items in AllAuthorities.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(Authority))>
        Public Class ResponseData
            Inherits ResponseDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(AllAuthorities))>
            Private m_AllAuthorities As Objects.InsCollection(Of Objects.Administration.Authority)

            Public Property AllAuthorities As Objects.InsCollection(Of Objects.Administration.Authority)
                Get
                    ' Creates an empty collection on first read, so an absent AllAuthorities
                    ' element reads as an empty list.
                    If m_AllAuthorities Is Nothing Then m_AllAuthorities = New Objects.InsCollection(Of Objects.Administration.Authority)
                    Return m_AllAuthorities
                End Get
                Set(ByVal value As Objects.InsCollection(Of Objects.Administration.Authority))
                    m_AllAuthorities = value
                End Set
            End Property

            ''' <summary>
            ''' Serializer hooks that do no work for this response.
            ''' </summary>
            <OnSerializing>
            Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            End Sub

            <OnSerialized>
            Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            End Sub

            <OnDeserialized>
            Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            End Sub
        End Class

        <MessageContract(WrapperName:="LoadAllAuthorities.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

        <MessageContract(WrapperName:="LoadAllAuthorities.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)
        End Class
    End Namespace

    Namespace LoadUsersAuthorities
        ''' <summary>
        ''' Selects the user whose authorities are loaded. A UsersId of 0 is not emitted and reads
        ''' back as 0.
        ''' </summary>
        <DataContract>
        Public Class RequestData
            Inherits RequestDataBase
            <DataMember(EmitDefaultValue:=False, Name:=NameOf(UsersId))>
            Private m_UsersId As Integer

            Public Property UsersId As Integer
                Get
                    Return m_UsersId
                End Get
                Set(ByVal value As Integer)
                    m_UsersId = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' KnownType registers UsersAuthority with the serializer for the items in the returned
        ''' collection.
        ''' </summary>
        <DataContract>
        <KnownType(GetType(UsersAuthority))>
        Public Class ResponseData
            Inherits ResponseDataBase

            <DataMember(EmitDefaultValue:=False, Name:=NameOf(UsersAuthorities))>
            Private m_UsersAuthorities As Objects.InsCollection(Of UsersAuthority)

            Public Property UsersAuthorities As Objects.InsCollection(Of UsersAuthority)
                Get
                    ' Lazy creation gives callers an empty collection instead of Nothing when the
                    ' response carried no authorities.
                    If m_UsersAuthorities Is Nothing Then m_UsersAuthorities = New Objects.InsCollection(Of UsersAuthority)
                    Return m_UsersAuthorities
                End Get
                Set(value As Objects.InsCollection(Of UsersAuthority))
                    m_UsersAuthorities = value
                End Set
            End Property

            ''' <summary>
            ''' Serializer hooks that do no work; the lazy getter supplies the empty default.
            ''' </summary>
            <OnSerializing>
            Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            End Sub

            <OnSerialized>
            Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            End Sub

            <OnDeserialized>
            Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            End Sub
        End Class

        ''' <summary>
        ''' Request wrapper for loading a user's authorities, carrying the UsersId payload under its
        ''' own wrapper name.
        ''' </summary>
        <MessageContract(WrapperName:="LoadUsersAuthorities.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)
        End Class

    End Namespace
End Namespace
