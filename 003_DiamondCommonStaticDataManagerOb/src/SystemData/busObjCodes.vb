' Defines serializable data holders that copy columns of a database row onto typed properties.
' Each class can be built empty, or from a DataRow or DataRowView whose row is handed to a base
' class, either GenericSystemObject or GenericDescriptionSystemObject. Each class overrides
' LoadObjectSpecificFromDataRow to copy its own columns by name, converting each column value to
' its property type. Properties are plain get/set wrappers over private fields. Most DataMember
' attributes sit on those fields, so the fields and their explicit names, not the property names,
' set the data-contract shape. Instances share no state with each other.
#Region " Imports "
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
#End Region
Namespace SystemData

#Region " Generic System Objects "

    ''' <summary>
    ''' Only members marked DataMember travel through the data contract serializer, under the Name
    ''' given. Renaming a private field leaves the serialized shape unchanged, but editing a Name
    ''' value changes it. Every class in this file uses the same contract namespace.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AddFormsVersion : Inherits GenericSystemObject

#Region " DataMembers "

        ''' <summary>
        ''' Each field below backs exactly one property. Because the DataMember sits on the field,
        ''' the serializer reads and writes the field directly, and the property accessors do not
        ''' run during serialization.
        ''' </summary>
        <DataMember(Name:="AddFormsVersionId")> Private m_AddFormsVersionId As Integer
        <DataMember(Name:="VersionId")> Private m_VersionId As Integer
        ''' <summary>
        ''' The four dates are value types. An object built with the parameterless constructor
        ''' therefore holds Date.MinValue in each until a row load or a setter replaces it.
        ''' </summary>
        <DataMember(Name:="AfvStartDate")> Private m_AfvStartDate As Date
        <DataMember(Name:="AfvEndDate")> Private m_AfvEndDate As Date
        <DataMember(Name:="AfvRenewalEffectiveDate")> Private m_AfvRenewalEffectiveDate As Date
        <DataMember(Name:="AfvRenewalExpirationDate")> Private m_AfvRenewalExpirationDate As Date
        ''' <summary>
        ''' These string fields start as Nothing on an empty object. After a row load they always
        ''' hold a string, because the loader calls ToString on each of these columns.
        ''' </summary>
        <DataMember(Name:="FormsObject")> Private m_FormsObject As String
        <DataMember(Name:="FormsXmlFilename")> Private m_FormsXmlFilename As String
        <DataMember(Name:="FormsAssemblyName")> Private m_FormsAssemblyName As String
        <DataMember(Name:="FormsClassName")> Private m_FormsClassName As String
        <DataMember(Name:="ExcludeFromNewBusiness")> Private m_ExcludeFromNewBusiness As Boolean
        <DataMember(Name:="ExcludeFromRenewal")> Private m_ExcludeFromRenewal As Boolean

#End Region

        ''' <summary>
        ''' Leaves every field at its type default and reads no row. Callers who fill the object by
        ''' hand through the setters start here.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Unwraps the view to its underlying Row and makes the same base call as the DataRow
        ''' overload. Given the same row, both inputs therefore produce the same object.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        ''' <summary>
        ''' The constructor body reads no columns itself. The column reads for this class live in
        ''' the LoadObjectSpecificFromDataRow override below.
        ''' </summary>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Copies this type's columns one assignment at a time. A column name missing from the
        ''' row's table makes the indexer throw ArgumentException. A DBNull in an integer, date or
        ''' boolean column fails conversion with InvalidCastException. Since each line sets a
        ''' property at once, a failure partway leaves earlier properties filled and later ones at
        ''' their defaults.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Convert.ToInt32 rounds a fractional value to even, so a decimal 2.5 becomes 2 and
            ' 3.5 becomes 4. The next two ids instead use Visual Basic's late-bound implicit
            ' conversion from Object, which compiles only with Option Strict off.
            Me.AddFormsId = Convert.ToInt32(dr("addforms_id"))
            Me.AddFormsVersionId = dr("addformsversion_id")
            Me.VersionId = dr("version_id")
            ' Convert.ToDateTime returns a DateTime column value unchanged. If the value arrives
            ' as text, it is parsed with the current culture, so the same string can load
            ' differently on machines with different regional settings.
            Me.AfvStartDate = Convert.ToDateTime(dr("afv_start_date"))
            Me.AfvEndDate = Convert.ToDateTime(dr("afv_end_date"))
            Me.AfvRenewalEffectiveDate = Convert.ToDateTime(dr("afv_ren_eff_date"))
            Me.AfvRenewalExpirationDate = Convert.ToDateTime(dr("afv_ren_exp_date"))
            ' ToString turns a DBNull into an empty string, so a null text column loads as ""
            ' rather than Nothing. A real string passes through unchanged.
            Me.FormsObject = dr("forms_object").ToString
            ' Both exclude flags use implicit Object-to-Boolean conversion. A bit or numeric
            ' column gives True for any non-zero value, such as 1 or -1, and False for 0. A DBNull
            ' here throws.
            Me.ExcludeFromNewBusiness = dr("exclude_from_new_business")
            Me.ExcludeFromRenewal = dr("exclude_from_renewal")
            ' Column keys do not follow the property names: formsxmlfilename has no underscores,
            ' while forms_assemblyname has one. Renaming either side means updating these string
            ' keys by hand.
            Me.FormsXmlFilename = dr("formsxmlfilename").ToString
            Me.FormsAssemblyName = dr("forms_assemblyname").ToString
            Me.FormsClassName = dr("forms_classname").ToString
        End Sub

#Region " Properties "

        ''' <summary>
        ''' This property is auto-implemented, so it has no m_ field of its own, and unlike the
        ''' other members its DataMember sits on the property. The attribute gives no Name, so it
        ''' serializes under the property name AddFormsId.
        ''' </summary>
        <DataMember()>
        Public Property AddFormsId As Integer

        ''' <summary>
        ''' Plain pass-through with no validation. Any integer, including zero or a negative value,
        ''' is stored as given.
        ''' </summary>
        Public Property AddFormsVersionId() As Integer
            Get
                Return Me.m_AddFormsVersionId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AddFormsVersionId = Value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal Value As Integer)
                Me.m_VersionId = Value
            End Set
        End Property

        ''' <summary>
        ''' Each date setter stores its value independently. Nothing here orders the start date
        ''' against the end date, or the renewal effective date against the expiration date.
        ''' </summary>
        Public Property AfvStartDate() As Date
            Get
                Return Me.m_AfvStartDate
            End Get
            Set(ByVal Value As Date)
                Me.m_AfvStartDate = Value
            End Set
        End Property

        Public Property AfvEndDate() As Date
            Get
                Return Me.m_AfvEndDate
            End Get
            Set(ByVal Value As Date)
                Me.m_AfvEndDate = Value
            End Set
        End Property

        Public Property AfvRenewalEffectiveDate() As Date
            Get
                Return Me.m_AfvRenewalEffectiveDate
            End Get
            Set(ByVal Value As Date)
                Me.m_AfvRenewalEffectiveDate = Value
            End Set
        End Property

        Public Property AfvRenewalExpirationDate() As Date
            Get
                Return Me.m_AfvRenewalExpirationDate
            End Get
            Set(ByVal Value As Date)
                Me.m_AfvRenewalExpirationDate = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts Nothing, so only objects filled by a row load are sure to hold a
        ''' string here.
        ''' </summary>
        Public Property FormsObject() As String
            Get
                Return Me.m_FormsObject
            End Get
            Set(ByVal Value As String)
                Me.m_FormsObject = Value
            End Set
        End Property

        Public Property FormsXmlFilename() As String
            Get
                Return Me.m_FormsXmlFilename
            End Get
            Set(ByVal Value As String)
                Me.m_FormsXmlFilename = Value
            End Set
        End Property

        Public Property FormsAssemblyName() As String
            Get
                Return Me.m_FormsAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_FormsAssemblyName = Value
            End Set
        End Property

        Public Property FormsClassName() As String
            Get
                Return Me.m_FormsClassName
            End Get
            Set(ByVal Value As String)
                Me.m_FormsClassName = Value
            End Set
        End Property

        ''' <summary>
        ''' Set on load from the exclude_from_new_business column, and otherwise False on an empty
        ''' object.
        ''' </summary>
        Public Property ExcludeFromNewBusiness() As Boolean
            Get
                Return Me.m_ExcludeFromNewBusiness
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ExcludeFromNewBusiness = Value
            End Set
        End Property

        Public Property ExcludeFromRenewal() As Boolean
            Get
                Return Me.m_ExcludeFromRenewal
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ExcludeFromRenewal = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Reads only its own id column. Members inherited from GenericDescriptionSystemObject are not
    ''' touched by this class's loader.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AdditionalInterestGroupType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AdditionalInterestGroupTypeId")> Private m_AdditionalInterestGroupTypeId As Integer

#End Region

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Same unwrap-to-Row pattern as the other classes. The base receives a DataRow in both
        ''' constructor forms.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Implicit conversion from the column value. A numeric string such as "12" converts to
            ' 12, while DBNull or non-numeric text throws InvalidCastException.
            Me.AdditionalInterestGroupTypeId = dr("additionalinterestgrouptype_id")
        End Sub

        Public Property AdditionalInterestGroupTypeId() As Integer
            Get
                Return Me.m_AdditionalInterestGroupTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AdditionalInterestGroupTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Follows the same shape as AdditionalInterestGroupType: one id field over the description
    ''' base.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AdditionalInterestListHistoryType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AdditionalInterestListHistoryTypeId")> Private m_AdditionalInterestListHistoryTypeId As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The key is the lower-case table column name. The property name plays no part in
            ' which column is read.
            Me.AdditionalInterestListHistoryTypeId = dr("additionalinterestlisthistorytype_id")
        End Sub

        Public Property AdditionalInterestListHistoryTypeId() As Integer
            Get
                Return Me.m_AdditionalInterestListHistoryTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AdditionalInterestListHistoryTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds a single affiliation_id value on top of the description base.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Affiliation : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AffiliationId")> Private m_AffiliationId As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.AffiliationId = dr("affiliation_id")
        End Sub

        Public Property AffiliationId() As Integer
            Get
                Return Me.m_AffiliationId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AffiliationId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Carries CompanyStateLobId alongside its own id. Both values come from the same row, so each
    ''' instance links one detail type id to one companystatelob_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyCommissionDetailType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyCommissionDetailTypeId")> Private m_AgencyCommissionDetailTypeId As Integer
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The two ids are read independently. Swapping these lines changes nothing except
            ' which column's failure would surface first.
            Me.AgencyCommissionDetailTypeId = dr("agencycommissiondetailtype_id")
            Me.CompanyStateLobId = dr("companystatelob_id")
        End Sub

        Public Property AgencyCommissionDetailTypeId() As Integer
            Get
                Return Me.m_AgencyCommissionDetailTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyCommissionDetailTypeId = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                Me.m_CompanyStateLobId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds a single id over the description base, loaded from agencycommissiontype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyCommissionType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyCommissionTypeId")> Private m_AgencyCommissionTypeId As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.AgencyCommissionTypeId = dr("agencycommissiontype_id")
        End Sub

        Public Property AgencyCommissionTypeId() As Integer
            Get
                Return Me.m_AgencyCommissionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyCommissionTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Unlike the simpler description types, this class sets the inherited Description itself from
    ''' the dscr column and adds an integer TableOrder.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyInsideSalesRepresentative : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyInsideSalesRepresentativeId")> Private m_AgencyInsideSalesRepresentativeId As Integer
        ''' <summary>
        ''' Serialized as tableorder in lower case, unlike the PascalCase names elsewhere. Data
        ''' contract names are case-sensitive, so consumers must use this exact spelling.
        ''' </summary>
        <DataMember(Name:="tableorder")> Private m_TableOrder As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The column key agencyinsidesalesrep_id is shorter than the property name. The string
            ' key, not the property, decides which column is read.
            Me.AgencyInsideSalesRepresentativeId = dr("agencyinsidesalesrep_id")
            ' ToString gives an empty Description when dscr is DBNull, so Description never stays
            ' Nothing after a load.
            Me.Description = dr("dscr").ToString
            ' TableOrder has no ToString step, so a DBNull tableorder throws, while a DBNull dscr
            ' in the line above loads as empty.
            Me.TableOrder = dr("tableorder")
        End Sub

        Public Property AgencyInsideSalesRepresentativeId() As Integer
            Get
                Return Me.m_AgencyInsideSalesRepresentativeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyInsideSalesRepresentativeId = Value
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                Me.m_TableOrder = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Same layout as AgencyInsideSalesRepresentative: an id, a Description set from dscr, and a
    ''' lower-case tableorder contract name.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyKeyMarketingAreaType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyKeyMarketingAreaTypeId")> Private m_AgencyKeyMarketingAreaTypeId As Integer
        <DataMember(Name:="tableorder")> Private m_TableOrder As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' As in the other TableOrder classes, the order of these three reads does not matter,
            ' because each one sets a separate member.
            Me.AgencyKeyMarketingAreaTypeId = dr("agencykeymarketingareatype_id")
            Me.Description = dr("dscr").ToString
            Me.TableOrder = dr("tableorder")
        End Sub

        Public Property AgencyKeyMarketingAreaTypeId() As Integer
            Get
                Return Me.m_AgencyKeyMarketingAreaTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyKeyMarketingAreaTypeId = Value
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                Me.m_TableOrder = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The class name and id are plural, and the column key agencymanagementsystems_id matches that
    ''' spelling exactly.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyManagementSystems : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyManagementSystemsId")> Private m_AgencyManagementSystemsId As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.AgencyManagementSystemsId = dr("agencymanagementsystems_id")
        End Sub

        Public Property AgencyManagementSystemsId() As Integer
            Get
                Return Me.m_AgencyManagementSystemsId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyManagementSystemsId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds a single id loaded from agencypaymenttype_id over the description base.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyPaymentType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyPaymentTypeId")> Private m_AgencyPaymentTypeId As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.AgencyPaymentTypeId = dr("agencypaymenttype_id")
        End Sub

        Public Property AgencyPaymentTypeId() As Integer
            Get
                Return Me.m_AgencyPaymentTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyPaymentTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Adds a Boolean Status to the usual id. It is the only flag in this file read with
    ''' Convert.ToBoolean.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyBookTransferType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyBookTransferTypeId")> Private m_AgencyBookTransferTypeId As Integer
        <DataMember(Name:="Status")> Private m_Status As Boolean

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.AgencyBookTransferTypeId = dr("agencybooktransfertype_id")
            ' Convert.ToBoolean accepts a boolean, a number (non-zero gives True) or the text
            ' "True" or "False" in any letter case. It throws FormatException on text such as "1"
            ' or "Y", which the implicit conversion used elsewhere would accept for "1".
            Me.Status = Convert.ToBoolean(dr("status"))
        End Sub

        Public Property AgencyBookTransferTypeId() As Integer
            Get
                Return Me.m_AgencyBookTransferTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyBookTransferTypeId = Value
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return Me.m_Status
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Status = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Adds an enabled flag and a text CustomNumber to the id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyProfileType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyProfileTypeId")> Private m_AgencyProfileTypeId As Integer
        <DataMember(Name:="AgencyProfileValueEnabled")> Private m_AgencyProfileValueEnabled As Boolean
        <DataMember(Name:="CustomNumber")> Private m_CustomNumber As String

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.AgencyProfileTypeId = dr("agencyprofiletype_id")
            ' The flag comes from is_agencyprofile_value_enabled through implicit conversion, so 0
            ' gives False and any other number gives True.
            Me.AgencyProfileValueEnabled = dr("is_agencyprofile_value_enabled")
            ' Assigned without ToString, so unlike most text columns here, a DBNull custom_number
            ' throws InvalidCastException instead of loading as an empty string.
            Me.CustomNumber = dr("custom_number")
        End Sub

        Public Property AgencyProfileTypeId() As Integer
            Get
                Return Me.m_AgencyProfileTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyProfileTypeId = Value
            End Set
        End Property

        Public Property AgencyProfileValueEnabled() As Boolean
            Get
                Return Me.m_AgencyProfileValueEnabled
            End Get
            Set(ByVal Value As Boolean)
                Me.m_AgencyProfileValueEnabled = Value
            End Set
        End Property

        Public Property CustomNumber() As String
            Get
                Return Me.m_CustomNumber
            End Get
            Set(ByVal Value As String)
                Me.m_CustomNumber = Value
            End Set
        End Property

    End Class

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyTerritoryType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyTerritoryTypeId")> Private m_AgencyTerritoryTypeId As Integer
        ''' <summary>
        ''' The lower-case name argument is the same Name property used elsewhere, because Visual
        ''' Basic matches named attribute arguments without regard to case.
        ''' </summary>
        <DataMember(name:="tableorder")> Private m_TableOrder As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.AgencyTerritoryTypeId = dr("agencyterritorytype_id")
            ' Description is set here from dscr, with DBNull giving an empty string, just as in
            ' the other TableOrder classes.
            Me.Description = dr("dscr").ToString
            Me.TableOrder = dr("tableorder")
        End Sub

        Public Property AgencyTerritoryTypeId() As Integer
            Get
                Return Me.m_AgencyTerritoryTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyTerritoryTypeId = Value
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                Me.m_TableOrder = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Adds Code and TableOrder to the id. Unlike the other TableOrder classes, its loader does not
    ''' set Description itself.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AgencyTypeId")> Private m_AgencyTypeId As Integer
        <DataMember(Name:="Code")> Private m_Code As String
        <DataMember(name:="tableorder")> Private m_TableOrder As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.AgencyTypeId = dr("agencytype_id")
            ' Code goes through ToString, so a DBNull code loads as "". APlusMatchType reads its
            ' code column without that step.
            Me.Code = dr("code").ToString
            Me.TableOrder = dr("tableorder")
        End Sub

        Public Property AgencyTypeId() As Integer
            Get
                Return Me.m_AgencyTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AgencyTypeId = Value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return Me.m_Code
            End Get
            Set(ByVal Value As String)
                Me.m_Code = Value
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                Me.m_TableOrder = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' A single id over the description base. Its DataRowView constructor passes the view itself,
    ''' not the Row.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AircraftMake : Inherits GenericDescriptionSystemObject

#Region " Members "
        <DataMember(Name:="AircraftMakeId")> Private m_AircraftMakeId As Integer

#End Region

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes the DataRowView itself rather than drv.Row, so this call binds to whichever base
        ''' constructor overload accepts the view, not the DataRow one used by most classes here.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            Me.AircraftMakeId = dr("aircraftmake_id")

        End Sub

#Region " Properties "

        Public Property AircraftMakeId() As Integer
            Get
                Return Me.m_AircraftMakeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AircraftMakeId = Value
            End Set
        End Property

#End Region

    End Class

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AircraftType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="AircraftTypeId")> Private m_AircraftTypeId As Integer

#End Region

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Like AircraftMake, this passes the view itself to the base constructor rather than
        ''' unwrapping it to its Row.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The key aircraftType_id has a capital T. DataRow column lookup falls back to a
            ' case-insensitive match when no exact one exists, so it still finds a column named
            ' aircrafttype_id.
            Me.AircraftTypeId = dr("aircraftType_id")
        End Sub

        Public Property AircraftTypeId() As Integer
            Get
                Return Me.m_AircraftTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AircraftTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Derives from GenericSystemObject, not the description variant, so it has no inherited
    ''' Description. It pairs CoverageCodeId and CompanyStateLobId with four integer Years values, a
    ''' coverage code, a business type and two file names.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AnnualAggregateCoverages : Inherits GenericSystemObject

#Region " Properties "
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
        <DataMember(Name:="EarnedPremiumYears")> Private m_EarnedPremiumYears As Integer
        <DataMember(Name:="PaidLossYears")> Private m_PaidLossYears As Integer
        <DataMember(Name:="IncurredLossYears")> Private m_IncurredLossYears As Integer
        <DataMember(Name:="AlaeYears")> Private m_AlaeYears As Integer
        <DataMember(Name:="CoverageCode")> Private m_CoverageCode As String
        ''' <summary>
        ''' Stored as a raw integer. Nothing in this class maps it to named values.
        ''' </summary>
        <DataMember(Name:="BusinessType")> Private m_BusinessType As Integer
        <DataMember(Name:="Filename")> Private m_Filename As String
        <DataMember(Name:="ReconciliationFilename")> Private m_ReconciliationFilename As String
#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The integer columns below use implicit conversion and throw on DBNull. Only the three
        ''' text columns are guarded with ToString.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.CoverageCodeId = dr("coveragecode_id")
            Me.CompanyStateLobId = dr("companystatelob_id")
            Me.EarnedPremiumYears = dr("earned_premium_years")
            Me.PaidLossYears = dr("paid_loss_years")
            Me.IncurredLossYears = dr("incurred_loss_years")
            Me.AlaeYears = dr("alae_years")
            Me.CoverageCode = dr("coverage_code").ToString
            Me.BusinessType = dr("business_type")
            ' ToString() with parentheses and ToString without them are the same call in Visual
            ' Basic, so this read behaves like the reconciliation_file_name read.
            Me.Filename = dr("file_name").ToString()
            Me.ReconciliationFilename = dr("reconciliation_file_name").ToString
        End Sub

        Public Property CoverageCodeId() As Integer
            Get
                Return Me.m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_CoverageCodeId = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                Me.m_CompanyStateLobId = Value
            End Set
        End Property

        Public Property EarnedPremiumYears() As Integer
            Get
                Return Me.m_EarnedPremiumYears
            End Get
            Set(ByVal Value As Integer)
                Me.m_EarnedPremiumYears = Value
            End Set
        End Property

        Public Property PaidLossYears() As Integer
            Get
                Return Me.m_PaidLossYears
            End Get
            Set(ByVal Value As Integer)
                Me.m_PaidLossYears = Value
            End Set
        End Property

        Public Property IncurredLossYears() As Integer
            Get
                Return Me.m_IncurredLossYears
            End Get
            Set(ByVal Value As Integer)
                Me.m_IncurredLossYears = Value
            End Set
        End Property

        Public Property AlaeYears() As Integer
            Get
                Return Me.m_AlaeYears
            End Get
            Set(ByVal Value As Integer)
                Me.m_AlaeYears = Value
            End Set
        End Property
        Public Property CoverageCode() As String
            Get
                Return Me.m_CoverageCode
            End Get
            Set(ByVal Value As String)
                Me.m_CoverageCode = Value
            End Set
        End Property
        ''' <summary>
        ''' Plain pass-through. Any integer, including zero, is stored without checking.
        ''' </summary>
        Public Property BusinessType() As Integer
            Get
                Return Me.m_BusinessType
            End Get
            Set(ByVal Value As Integer)
                Me.m_BusinessType = Value
            End Set
        End Property

        Public Property Filename() As String
            Get
                Return Me.m_Filename
            End Get
            Set(ByVal Value As String)
                Me.m_Filename = Value
            End Set
        End Property

        Public Property ReconciliationFilename() As String
            Get
                Return Me.m_ReconciliationFilename
            End Get
            Set(ByVal Value As String)
                Me.m_ReconciliationFilename = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Adds a text Code to the id, read from the code column.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class APlusMatchType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="APlusMatchTypeId")> Private m_APlusMatchTypeId As Integer
        <DataMember(Name:="Code")> Private m_Code As String
#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.APlusMatchTypeId = dr("aplusmatchtype_id")
            ' Read without ToString: a DBNull code throws InvalidCastException, and a numeric
            ' column value is converted to its text form, so 5 becomes "5".
            Me.Code = dr("code")
        End Sub

        Public Property APlusMatchTypeId() As Integer
            Get
                Return Me.m_APlusMatchTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_APlusMatchTypeId = Value
            End Set
        End Property
        Public Property Code() As String
            Get
                Return Me.m_Code
            End Get
            Set(ByVal Value As String)
                Me.m_Code = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds a single id loaded from articleflagtype_id over the description base.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ArticleFlagType : Inherits GenericDescriptionSystemObject

#Region " Properties "
        <DataMember(Name:="ArticleFlagTypeId")> Private m_ArticleFlagTypeId As Integer

#End Region

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Uses the same implicit Object-to-Integer conversion as the other id reads, so a
            ' DBNull here throws.
            Me.ArticleFlagTypeId = dr("articleflagtype_id")
        End Sub

        Public Property ArticleFlagTypeId() As Integer
            Get
                Return Me.m_ArticleFlagTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_ArticleFlagTypeId = Value
            End Set
        End Property

    End Class

#End Region

End Namespace
