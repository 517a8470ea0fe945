' Holds one form definition row as a serializable version object: identifiers, description and
' number text, new and renewal effective and expiration dates, and many print and display flags.
' LoadObjectSpecificFromDataRow fills most of these from columns in a fixed order, while
' PrintLibraryId, EditionDate, FormTypeId, AttachForOneRenewalTerm and the agency, insured, home
' office and third-party copy flags are not read by it and keep their defaults unless set through
' their properties. The Integer, date and Boolean reads have no NULL check, so a NULL in any of
' those columns throws and stops the load partway. The Imports line lets the attributes be written
' without their namespace prefix.
Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' The Name argument makes the serialized type name VersionDataForm rather than the class name
    ''' Form.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="VersionDataForm", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Form
        Inherits GenericVersionObject


        <DataMember(Name:="FormId")> _
        Private m_FormId As Integer

        <DataMember(Name:="FormDescription")> _
        Private m_FormDescription As String

        <DataMember(Name:="FormNumber")> _
        Private m_FormNumber As String

        ''' <summary>
        ''' FormVersionId and NewFormVersionId are both read from the row, from formversion_id and
        ''' new_formversion_id respectively.
        ''' </summary>
        <DataMember(Name:="FormVersionId")> _
        Private m_FormVersionId As Integer

        ''' <summary>
        ''' Serialized but not set by LoadObjectSpecificFromDataRow, so after a row load it stays 0
        ''' unless assigned.
        ''' </summary>
        <DataMember(Name:="PrintLibraryId")> _
        Private m_PrintLibraryId As Integer

        <DataMember(Name:="CompanyStateLobId")> _
        Private m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Not read from the row either, so a row-loaded Form keeps the Date default
        ''' (Date.MinValue) here unless it is set.
        ''' </summary>
        <DataMember(Name:="EditionDate")> _
        Private m_EditionDate As Date

        ''' <summary>
        ''' The four new and renewal dates come from new_effective_date, new_expiration_date,
        ''' ren_effective_date and ren_expiration_date.
        ''' </summary>
        <DataMember(Name:="NewEffectiveDate")> _
        Private m_NewEffectiveDate As Date

        <DataMember(Name:="NewExpirationDate")> _
        Private m_NewExpirationDate As Date

        <DataMember(Name:="RenewalEffectiveDate")> _
        Private m_RenewalEffectiveDate As Date

        <DataMember(Name:="RenewalExpirationDate")> _
        Private m_RenewalExpirationDate As Date

        <DataMember(Name:="EditionVersion")> _
        Private m_EditionVersion As String

        <DataMember(Name:="LegalFormName")> _
        Private m_LegalFormName As String

        ''' <summary>
        ''' Not loaded from the row in this class, so it stays 0 after a row load unless assigned.
        ''' </summary>
        <DataMember(Name:="FormTypeId")> _
        Private m_FormTypeId As Integer

        <DataMember(Name:="PrintTypeId")> _
        Private m_PrintTypeId As Integer

        <DataMember(Name:="NewFormVersionId")> _
        Private m_NewFormVersionId As Integer

        <DataMember(Name:="ManualForm")> _
        Private m_ManualForm As Boolean

        <DataMember(Name:="PrintForm")> _
        Private m_PrintForm As Boolean

        <DataMember(Name:="PrintOnce")> _
        Private m_PrintOnce As Boolean

        <DataMember(Name:="Fixed")> _
        Private m_Fixed As Boolean

        ''' <summary>
        ''' Loaded from the listondec column.
        ''' </summary>
        <DataMember(Name:="ListOnDeclaration")> _
        Private m_ListOnDeclaration As Boolean

        ''' <summary>
        ''' The agency, insured, home office and third-party copy flags are serialized but not read
        ''' by the row load, so they stay False after it unless set; only the special payor and
        ''' additional interest copy flags come from the row, through print_sp_copy and
        ''' print_ai_copy.
        ''' </summary>
        <DataMember(Name:="PrintAgencyCopy")> _
        Private m_PrintAgencyCopy As Boolean

        <DataMember(Name:="PrintInsuredCopy")> _
        Private m_PrintInsuredCopy As Boolean

        <DataMember(Name:="PrintHomeOfficeCopy")> _
        Private m_PrintHomeOfficeCopy As Boolean

        <DataMember(Name:="PrintThirdPartyCopy")> _
        Private m_PrintThirdPartyCopy As Boolean

        <DataMember(Name:="PrintSpecialPayorCopy")> _
        Private m_PrintSpecialPayorCopy As Boolean

        <DataMember(Name:="PrintAdditionalInterestCopy")> _
        Private m_PrintAdditionalInterestCopy As Boolean

        <DataMember(Name:="ExcludeFromDisplay")> _
        Private m_ExcludeFromDisplay As Boolean

        ''' <summary>
        ''' Like the copy flags above it, this one is not loaded from the row and stays False unless
        ''' set.
        ''' </summary>
        <DataMember(Name:="AttachForOneRenewalTerm")> _
        Private m_AttachForOneRenewalTerm As Boolean

        <DataMember(Name:="PrintOncePerPackage")> _
        Private m_PrintOncePerPackage As Boolean

        <DataMember(Name:="IsClaimForm")> _
        Private m_IsClaimForm As Boolean

#Region "Constructors"

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The reads run top to bottom, so an exception at any line leaves the properties above
            ' it assigned and those below it unchanged.
            FormId = CInt(dr("form_id"))
            ' ToString turns a NULL description or number into a string instead of throwing,
            ' unlike the CInt reads.
            FormDescription = dr("form_description").ToString()
            FormNumber = dr("form_number").ToString()
            FormVersionId = CInt(dr("formversion_id"))
            CompanyStateLobId = CInt(dr("companystatelob_id"))
            ' Convert.ToDateTime throws InvalidCastException on DBNull and parses string values
            ' with the current culture, so each of the four date columns must hold a value.
            NewEffectiveDate = Convert.ToDateTime(dr("new_effective_date"))
            NewExpirationDate = Convert.ToDateTime(dr("new_expiration_date"))
            RenewalEffectiveDate = Convert.ToDateTime(dr("ren_effective_date"))
            RenewalExpirationDate = Convert.ToDateTime(dr("ren_expiration_date"))
            EditionVersion = dr("edition_version").ToString()
            LegalFormName = dr("legal_form_name").ToString()
            PrintTypeId = CInt(dr("printtype_id"))
            ' Read like formversion_id, with no NULL check; a NULL here throws after the dates and
            ' names have already been set.
            NewFormVersionId = CInt(dr("new_formversion_id"))
            ' Convert.ToBoolean treats any nonzero number as true, so 1 or -1 give True and 0
            ' gives False; strings must read True or False, and DBNull throws
            ' InvalidCastException.
            ManualForm = Convert.ToBoolean(dr("manual_form"))
            PrintForm = Convert.ToBoolean(dr("print_form"))
            PrintOnce = Convert.ToBoolean(dr("print_once"))
            Fixed = Convert.ToBoolean(dr("fixed"))
            ' The column names are abbreviated here and in the two copy flags below (listondec,
            ' print_sp_copy, print_ai_copy), so a rename in the row source must follow these keys.
            ListOnDeclaration = Convert.ToBoolean(dr("listondec"))
            PrintSpecialPayorCopy = Convert.ToBoolean(dr("print_sp_copy"))
            PrintAdditionalInterestCopy = Convert.ToBoolean(dr("print_ai_copy"))
            ExcludeFromDisplay = Convert.ToBoolean(dr("excludefromdisplay"))
            PrintOncePerPackage = Convert.ToBoolean(dr("printonceperpackage"))
            ' is_claim_form is the last read; if it throws, every earlier property has already
            ' been overwritten by this row.
            IsClaimForm = Convert.ToBoolean(dr("is_claim_form"))
        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' The setters store values unchecked; LoadObjectSpecificFromDataRow goes through them, so
        ''' any logic added to a setter will also run during a row load.
        ''' </summary>
        Public Property FormId() As Integer
            Get
                Return m_FormId
            End Get
            Set(ByVal value As Integer)
                m_FormId = value
            End Set
        End Property

        Public Property FormDescription() As String
            Get
                Return m_FormDescription
            End Get
            Set(ByVal value As String)
                m_FormDescription = value
            End Set
        End Property

        Public Property FormNumber() As String
            Get
                Return m_FormNumber
            End Get
            Set(ByVal value As String)
                m_FormNumber = value
            End Set
        End Property

        Public Property FormVersionId() As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(ByVal value As Integer)
                m_FormVersionId = value
            End Set
        End Property

        ''' <summary>
        ''' Within this class, the setter is the only code that gives m_PrintLibraryId a value.
        ''' </summary>
        Public Property PrintLibraryId() As Integer
            Get
                Return m_PrintLibraryId
            End Get
            Set(ByVal value As Integer)
                m_PrintLibraryId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        ''' <summary>
        ''' Within this class, only this setter assigns m_EditionDate, since the row load skips it.
        ''' </summary>
        Public Property EditionDate() As Date
            Get
                Return m_EditionDate
            End Get
            Set(ByVal value As Date)
                m_EditionDate = value
            End Set
        End Property

        Public Property NewEffectiveDate() As Date
            Get
                Return m_NewEffectiveDate
            End Get
            Set(ByVal value As Date)
                m_NewEffectiveDate = value
            End Set
        End Property

        ''' <summary>
        ''' No check ties expiration to effective dates; the load copies both dates as stored.
        ''' </summary>
        Public Property NewExpirationDate() As Date
            Get
                Return m_NewExpirationDate
            End Get
            Set(ByVal value As Date)
                m_NewExpirationDate = value
            End Set
        End Property

        Public Property RenewalEffectiveDate() As Date
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As Date)
                m_RenewalEffectiveDate = value
            End Set
        End Property

        Public Property RenewalExpirationDate() As Date
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal value As Date)
                m_RenewalExpirationDate = value
            End Set
        End Property

        Public Property EditionVersion() As String
            Get
                Return m_EditionVersion
            End Get
            Set(ByVal value As String)
                m_EditionVersion = value
            End Set
        End Property

        Public Property LegalFormName() As String
            Get
                Return m_LegalFormName
            End Get
            Set(ByVal value As String)
                m_LegalFormName = value
            End Set
        End Property

        ''' <summary>
        ''' Within this class, only this setter assigns m_FormTypeId.
        ''' </summary>
        Public Property FormTypeId() As Integer
            Get
                Return m_FormTypeId
            End Get
            Set(ByVal value As Integer)
                m_FormTypeId = value
            End Set
        End Property

        Public Property PrintTypeId() As Integer
            Get
                Return m_PrintTypeId
            End Get
            Set(ByVal value As Integer)
                m_PrintTypeId = value
            End Set
        End Property

        Public Property NewFormVersionId() As Integer
            Get
                Return m_NewFormVersionId
            End Get
            Set(ByVal value As Integer)
                m_NewFormVersionId = value
            End Set
        End Property

        Public Property ManualForm() As Boolean
            Get
                Return m_ManualForm
            End Get
            Set(ByVal value As Boolean)
                m_ManualForm = value
            End Set
        End Property

        Public Property PrintForm() As Boolean
            Get
                Return m_PrintForm
            End Get
            Set(ByVal value As Boolean)
                m_PrintForm = value
            End Set
        End Property

        Public Property PrintOnce() As Boolean
            Get
                Return m_PrintOnce
            End Get
            Set(ByVal value As Boolean)
                m_PrintOnce = value
            End Set
        End Property

        Public Property Fixed() As Boolean
            Get
                Return m_Fixed
            End Get
            Set(ByVal value As Boolean)
                m_Fixed = value
            End Set
        End Property

        Public Property ListOnDeclaration() As Boolean
            Get
                Return m_ListOnDeclaration
            End Get
            Set(ByVal value As Boolean)
                m_ListOnDeclaration = value
            End Set
        End Property

        ''' <summary>
        ''' These four copy-flag properties are plain accessors, and their fields are assigned only
        ''' through these setters within this class.
        ''' </summary>
        Public Property PrintAgencyCopy() As Boolean
            Get
                Return m_PrintAgencyCopy
            End Get
            Set(ByVal value As Boolean)
                m_PrintAgencyCopy = value
            End Set
        End Property

        Public Property PrintInsuredCopy() As Boolean
            Get
                Return m_PrintInsuredCopy
            End Get
            Set(ByVal value As Boolean)
                m_PrintInsuredCopy = value
            End Set
        End Property

        Public Property PrintHomeOfficeCopy() As Boolean
            Get
                Return m_PrintHomeOfficeCopy
            End Get
            Set(ByVal value As Boolean)
                m_PrintHomeOfficeCopy = value
            End Set
        End Property

        Public Property PrintThirdPartyCopy() As Boolean
            Get
                Return m_PrintThirdPartyCopy
            End Get
            Set(ByVal value As Boolean)
                m_PrintThirdPartyCopy = value
            End Set
        End Property

        Public Property PrintSpecialPayorCopy() As Boolean
            Get
                Return m_PrintSpecialPayorCopy
            End Get
            Set(ByVal value As Boolean)
                m_PrintSpecialPayorCopy = value
            End Set
        End Property

        Public Property PrintAdditionalInterestCopy() As Boolean
            Get
                Return m_PrintAdditionalInterestCopy
            End Get
            Set(ByVal value As Boolean)
                m_PrintAdditionalInterestCopy = value
            End Set
        End Property

        Public Property ExcludeFromDisplay() As Boolean
            Get
                Return m_ExcludeFromDisplay
            End Get
            Set(ByVal value As Boolean)
                m_ExcludeFromDisplay = value
            End Set
        End Property

        ''' <summary>
        ''' Set only through this setter within this class; the row load leaves it False.
        ''' </summary>
        Public Property AttachForOneRenewalTerm() As Boolean
            Get
                Return m_AttachForOneRenewalTerm
            End Get
            Set(ByVal value As Boolean)
                m_AttachForOneRenewalTerm = value
            End Set
        End Property

        Public Property PrintOncePerPackage() As Boolean
            Get
                Return m_PrintOncePerPackage
            End Get
            Set(ByVal value As Boolean)
                m_PrintOncePerPackage = value
            End Set
        End Property

        Public Property IsClaimForm() As Boolean
            Get
                Return m_IsClaimForm
            End Get
            Set(ByVal value As Boolean)
                m_IsClaimForm = value
            End Set
        End Property

#End Region

    End Class

End Namespace
