' Defines serializable version-data records that each map one database row to a small object,
' keeping ids and extra columns in private fields exposed through properties. Every class has an
' empty constructor plus DataRow and DataRowView constructors that pass the row to its base class.
' Each class overrides LoadObjectSpecificFromDataRow to read its own columns by lower-case,
' underscore-separated names, assigning them through the properties into the DataMember-marked
' fields. The data contract serializer then reads those fields under the names given in the
' attributes. Only RestraintType and RiskType check for an optional column before reading it;
' every other loader reads its columns unconditionally.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' ResidentialBusinessType holds one integer id. Every class in this file uses the same
    ''' DataContract namespace, so changing it here alone would make this type's serialized form
    ''' stop matching data already written or expected under that namespace.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class ResidentialBusinessType
        Inherits GenericVersionObject

        ''' <summary>
        ''' DataMember sits on the private field, not the property, so the serializer reads and
        ''' writes the field directly and the setter is not run during deserialization. The Name
        ''' value, not the field name, is what appears in the serialized form.
        ''' </summary>
        <DataMember(Name:="ResidentialBusinessTypeId")> Private m_ResidentialBusinessTypeId As Int32

        ''' <summary>
        ''' Leaves every field at its default (0 for the id) so a caller can fill the object through
        ''' its properties instead of from a row.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Hands the row view to the base constructor. This type's own columns are read only by the
        ''' LoadObjectSpecificFromDataRow override below, which, being Protected, can be reached
        ''' only from code in this class hierarchy.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Same as the row view overload but for a bare DataRow, again delegating entirely to the
        ''' base.
        ''' </summary>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Reads by column name, so the row must contain residentialbusinesstype_id or the DataRow
        ''' indexer throws ArgumentException. The Object value is converted to Int32 implicitly, so
        ''' DBNull fails with InvalidCastException and a decimal 4.0 becomes 4.
        ''' </summary>
        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ResidentialBusinessTypeId = dr("residentialbusinesstype_id")
        End Sub

        Public Property ResidentialBusinessTypeId() As Int32
            Get
                Return m_ResidentialBusinessTypeId
            End Get
            Set(ByVal value As Int32)
                m_ResidentialBusinessTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RestorationMonth follows the same pattern as ResidentialBusinessType: one integer id and no
    ''' optional columns.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RestorationMonth
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract member name keeps the plural form of the restorationmonths_id column,
        ''' matching the property and field names.
        ''' </summary>
        <DataMember(Name:="RestorationMonthsId")> Private m_RestorationMonthsId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Requires the restorationmonths_id column. A missing column or a DBNull value fails the
        ''' load exactly as in the other unconditional reads.
        ''' </summary>
        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RestorationMonthsId = dr("restorationmonths_id")
        End Sub

        Public Property RestorationMonthsId() As Int32
            Get
                Return m_RestorationMonthsId
            End Get
            Set(ByVal value As Int32)
                m_RestorationMonthsId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RestraintType pairs an integer id with a text code. It is one of the two classes here whose
    ''' loader tolerates a row without an optional column.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RestraintType
        Inherits GenericVersionObject

        <DataMember(Name:="RestraintTypeId")> Private m_RestraintTypeId As Int32
        ''' <summary>
        ''' After LoadObjectSpecificFromDataRow runs this is never Nothing, because both branches
        ''' assign a string. It stays Nothing only on an object built with the empty constructor and
        ''' never set.
        ''' </summary>
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' restrainttype_id is read unconditionally, unlike acord_code, so a row without it still
        ''' throws.
        ''' </summary>
        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RestraintTypeId = dr("restrainttype_id")
            ' Checks the table schema rather than the value, so a result set without the column
            ' loads with an empty code instead of throwing ArgumentException from the indexer.
            If dr.Table.Columns.Contains("acord_code") Then
                ' Uses Object.ToString instead of an implicit conversion. A DBNull value therefore
                ' yields an empty string, because DBNull.ToString returns String.Empty, and a
                ' numeric value such as 12 becomes "12". A missing column and a null value end up
                ' identical.
                AcordCode = dr("acord_code").ToString()
            Else
                AcordCode = String.Empty
            End If
        End Sub

        Public Property RestraintTypeId() As Int32
            Get
                Return m_RestraintTypeId
            End Get
            Set(ByVal value As Int32)
                m_RestraintTypeId = value
            End Set
        End Property

        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RewriteFeeType is another single-id record with the same constructor and loading pattern.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RewriteFeeType
        Inherits GenericVersionObject

        <DataMember(Name:="RewriteFeeTypeId")> Private m_RewriteFeeTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Has no fallback. A missing rewritefeetype_id column or a DBNull value aborts the
            ' load.
            RewriteFeeTypeId = dr("rewritefeetype_id")
        End Sub

        Public Property RewriteFeeTypeId() As Int32
            Get
                Return m_RewriteFeeTypeId
            End Get
            Set(ByVal value As Int32)
                m_RewriteFeeTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RiskCharacteristicType combines its own id with a scheduled rating type id, a minimum, a
    ''' maximum, a default factor and a short category id. The scheduled rating type id, minimum,
    ''' maximum and category id come from the same column names that ScheduledRatingType reads.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RiskCharacteristicType
        Inherits GenericVersionObject

        <DataMember(Name:="RiskCharacteristicTypeId")> Private m_RiskCharacteristicTypeId As Int32
        <DataMember(Name:="ScheduledRatingTypeId")> Private m_ScheduledRatingTypeId As Int32
        ''' <summary>
        ''' Minimum, Maximum and DefaultFactor are stored exactly as read. No code here checks that
        ''' Minimum does not exceed Maximum or that DefaultFactor lies between them.
        ''' </summary>
        <DataMember(Name:="Minimum")> Private m_Minimum As Double
        <DataMember(Name:="Maximum")> Private m_Maximum As Double
        <DataMember(Name:="DefaultFactor")> Private m_DefaultFactor As Double
        ''' <summary>
        ''' Declared Short, so it holds -32768 to 32767, and the loader narrows the column value
        ''' explicitly to fit.
        ''' </summary>
        <DataMember(Name:="ScheduledRatingTypeCategoryTypeId")> Private m_ScheduledRatingTypeCategoryTypeId As Short

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' All six columns are required, and they are assigned in order. If a later column is
        ''' missing or null, the exception leaves the fields assigned before it already set.
        ''' </summary>
        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RiskCharacteristicTypeId = dr("riskcharacteristictype_id")
            ScheduledRatingTypeId = dr("scheduledratingtype_id")
            ' The implicit Object-to-Double conversion accepts decimal, float or integer columns.
            ' A decimal 0.75 becomes the Double 0.75, subject to binary rounding, and an integer 1
            ' becomes 1.0.
            Minimum = dr("minimum")
            Maximum = dr("maximum")
            DefaultFactor = dr("default_factor")
            ' Convert.ToInt16 throws OverflowException for values outside the Short range, for
            ' example 40000, and InvalidCastException for DBNull. An integral value such as 3
            ' passes through unchanged.
            ScheduledRatingTypeCategoryTypeId = Convert.ToInt16(dr("scheduledratingtypecategorytype_id"))
        End Sub

        Public Property RiskCharacteristicTypeId() As Int32
            Get
                Return m_RiskCharacteristicTypeId
            End Get
            Set(ByVal value As Int32)
                m_RiskCharacteristicTypeId = value
            End Set
        End Property

        Public Property ScheduledRatingTypeId() As Int32
            Get
                Return m_ScheduledRatingTypeId
            End Get
            Set(ByVal value As Int32)
                m_ScheduledRatingTypeId = value
            End Set
        End Property

        Public Property Minimum() As Double
            Get
                Return m_Minimum
            End Get
            Set(ByVal value As Double)
                m_Minimum = value
            End Set
        End Property

        Public Property Maximum() As Double
            Get
                Return m_Maximum
            End Get
            Set(ByVal value As Double)
                m_Maximum = value
            End Set
        End Property

        Public Property DefaultFactor() As Double
            Get
                Return m_DefaultFactor
            End Get
            Set(ByVal value As Double)
                m_DefaultFactor = value
            End Set
        End Property

        ''' <summary>
        ''' Same Short width as ScheduledRatingType.ScheduledRatingTypeCategoryTypeId, so values
        ''' copied between the two need no conversion.
        ''' </summary>
        Public Property ScheduledRatingTypeCategoryTypeId() As Short
            Get
                Return m_ScheduledRatingTypeCategoryTypeId
            End Get
            Set(ByVal value As Short)
                m_ScheduledRatingTypeCategoryTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RiskGradeDefinitionType holds an id plus action and code text. Its DataContract sets Name
    ''' explicitly, so the serialized type name is VersionDataRiskGradeDefinitionType rather than
    ''' the class name. Renaming the class leaves the serialized name alone, while editing the Name
    ''' value changes the contract.
    ''' </summary>
    <Serializable(), DataContract(Name:="VersionDataRiskGradeDefinitionType", Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RiskGradeDefinitionType
        Inherits GenericVersionObject

        <DataMember(Name:="RiskGradeDefinitionTypeId")> Private m_RiskGradeDefinitionTypeId As Int32
        ''' <summary>
        ''' Both text fields stay Nothing on an object made with the empty constructor. After a
        ''' successful load they hold whatever text the row supplied, possibly empty.
        ''' </summary>
        <DataMember(Name:="Action")> Private m_Action As String
        <DataMember(Name:="Code")> Private m_Code As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RiskGradeDefinitionTypeId = dr("riskgradedefinitiontype_id")
            ' Action and Code use an implicit conversion to String, which throws
            ' InvalidCastException on DBNull, unlike the ToString call in RestraintType. A null in
            ' either column therefore fails the load instead of producing an empty string.
            Action = dr("action")
            Code = dr("code")
        End Sub

        Public Property RiskGradeDefinitionTypeId() As Int32
            Get
                Return m_RiskGradeDefinitionTypeId
            End Get
            Set(ByVal value As Int32)
                m_RiskGradeDefinitionTypeId = value
            End Set
        End Property

        Public Property Action() As String
            Get
                Return m_Action
            End Get
            Set(ByVal value As String)
                m_Action = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RiskGradeSelectionType holds an id and a Boolean flag read from the useasdefault column.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RiskGradeSelectionType
        Inherits GenericVersionObject

        <DataMember(Name:="RiskGradeSelectionTypeId")> Private m_RiskGradeSelectionTypeId As Int32
        ''' <summary>
        ''' False on an object made with the empty constructor, which is the same value a loaded row
        ''' with a zero or false flag gives.
        ''' </summary>
        <DataMember(Name:="UseAsDefault")> Private m_UseAsDefault As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RiskGradeSelectionTypeId = dr("riskgradeselectiontype_id")
            ' The implicit conversion to Boolean accepts a bit column directly. Numeric values are
            ' mapped by a zero test: 0 gives False, and 1 or any other non-zero value gives True.
            ' DBNull throws InvalidCastException.
            UseAsDefault = dr("useasdefault")
        End Sub

        Public Property RiskGradeSelectionTypeId() As Int32
            Get
                Return m_RiskGradeSelectionTypeId
            End Get
            Set(ByVal value As Int32)
                m_RiskGradeSelectionTypeId = value
            End Set
        End Property

        Public Property UseAsDefault() As Boolean
            Get
                Return m_UseAsDefault
            End Get
            Set(ByVal value As Boolean)
                m_UseAsDefault = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RiskType links an id to a coverage code id that may be absent from the source row.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RiskType
        Inherits GenericVersionObject

        <DataMember(Name:="RiskTypeId")> Private m_RiskTypeId As Int32
        ''' <summary>
        ''' Ends up 0 both when the row lacks the column and when the empty constructor was used. A
        ''' stored coverage code of 0 therefore cannot be told apart from either case.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RiskTypeId = dr("risktype_id")
            ' Only the presence of the column is tested. If the column exists but holds DBNull,
            ' the implicit conversion on the next line throws InvalidCastException rather than
            ' falling back to 0.
            If dr.Table.Columns.Contains("coveragecode_id") Then
                CoverageCodeId = dr("coveragecode_id")
            Else
                ' Assigned explicitly rather than left alone. If the loader runs again on the same
                ' instance with a row lacking the column, the earlier coverage code does not
                ' survive.
                CoverageCodeId = 0
            End If
        End Sub

        Public Property RiskTypeId() As Int32
            Get
                Return m_RiskTypeId
            End Get
            Set(ByVal value As Int32)
                m_RiskTypeId = value
            End Set
        End Property

        Public Property CoverageCodeId() As Int32
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Int32)
                m_CoverageCodeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RoofCoverType is a single-id record loaded from roofcovertype_id, with no optional columns.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RoofCoverType
        Inherits GenericVersionObject

        <DataMember(Name:="RoofCoverTypeId")> Private m_RoofCoverTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Missing or null roofcovertype_id fails the load with ArgumentException or
            ' InvalidCastException respectively.
            RoofCoverTypeId = dr("roofcovertype_id")
        End Sub

        Public Property RoofCoverTypeId() As Int32
            Get
                Return m_RoofCoverTypeId
            End Get
            Set(ByVal value As Int32)
                m_RoofCoverTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RoofDeckAttachment is a separate class from RoofDeckAttachmentType below. It reads
    ''' roofdeckattachment_id, not roofdeckattachmenttype_id, so a row must carry the column that
    ''' matches the class it is loaded into.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RoofDeckAttachment
        Inherits GenericVersionObject

        <DataMember(Name:="RoofDeckAttachmentId")> Private m_RoofDeckAttachmentId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Reading a row shaped for RoofDeckAttachmentType here throws ArgumentException,
            ' because the column names differ by the "type" suffix.
            RoofDeckAttachmentId = dr("roofdeckattachment_id")
        End Sub

        Public Property RoofDeckAttachmentId() As Int32
            Get
                Return m_RoofDeckAttachmentId
            End Get
            Set(ByVal value As Int32)
                m_RoofDeckAttachmentId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RoofDeckAttachmentType is a single-id record whose column name includes the "type" suffix
    ''' that RoofDeckAttachment's lacks.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RoofDeckAttachmentType
        Inherits GenericVersionObject

        <DataMember(Name:="RoofDeckAttachmentTypeId")> Private m_RoofDeckAttachmentTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RoofDeckAttachmentTypeId = dr("roofdeckattachmenttype_id")
        End Sub

        Public Property RoofDeckAttachmentTypeId() As Int32
            Get
                Return m_RoofDeckAttachmentTypeId
            End Get
            Set(ByVal value As Int32)
                m_RoofDeckAttachmentTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RoofDeckConstruction is a single-id record loaded from roofdeckconstruction_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RoofDeckConstruction
        Inherits GenericVersionObject

        <DataMember(Name:="RoofDeckConstructionId")> Private m_RoofDeckConstructionId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' No fallback: the column must be present and non-null.
            RoofDeckConstructionId = dr("roofdeckconstruction_id")
        End Sub

        Public Property RoofDeckConstructionId() As Int32
            Get
                Return m_RoofDeckConstructionId
            End Get
            Set(ByVal value As Int32)
                m_RoofDeckConstructionId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RoofingMaterialType is a single-id record loaded from roofingmaterialtype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RoofingMaterialType
        Inherits GenericVersionObject

        <DataMember(Name:="RoofingMaterialTypeId")> Private m_RoofingMaterialTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RoofingMaterialTypeId = dr("roofingmaterialtype_id")
        End Sub

        Public Property RoofingMaterialTypeId() As Int32
            Get
                Return m_RoofingMaterialTypeId
            End Get
            Set(ByVal value As Int32)
                m_RoofingMaterialTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RoofShapeType is a single-id record loaded from roofshapetype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RoofShapeType
        Inherits GenericVersionObject

        <DataMember(Name:="RoofShapeTypeId")> Private m_RoofShapeTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RoofShapeTypeId = dr("roofshapetype_id")
        End Sub

        Public Property RoofShapeTypeId() As Int32
            Get
                Return m_RoofShapeTypeId
            End Get
            Set(ByVal value As Int32)
                m_RoofShapeTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RoofType is the only class in this file that inherits ACORDGenericVersionObject instead of
    ''' GenericVersionObject. Anything that base adds is inherited here, while this class itself
    ''' contributes only the rooftype_id column.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RoofType
        Inherits ACORDGenericVersionObject

        <DataMember(Name:="RoofTypeId")> Private m_RoofTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The override must still match the LoadObjectSpecificFromDataRow signature reachable
        ''' through ACORDGenericVersionObject, since this class does not derive from
        ''' GenericVersionObject directly.
        ''' </summary>
        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RoofTypeId = dr("rooftype_id")
        End Sub

        Public Property RoofTypeId() As Int32
            Get
                Return m_RoofTypeId
            End Get
            Set(ByVal value As Int32)
                m_RoofTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RoofWallConnectionType is a single-id record loaded from roofwallconnectiontype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RoofWallConnectionType
        Inherits GenericVersionObject

        <DataMember(Name:="RoofWallConnectionTypeId")> Private m_RoofWallConnectionTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RoofWallConnectionTypeId = dr("roofwallconnectiontype_id")
        End Sub

        Public Property RoofWallConnectionTypeId() As Int32
            Get
                Return m_RoofWallConnectionTypeId
            End Get
            Set(ByVal value As Int32)
                m_RoofWallConnectionTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RVDeductibleType is a single-id record loaded from rvdeductibletype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RVDeductibleType
        Inherits GenericVersionObject

        <DataMember(Name:="RVDeductibleTypeId")> Private m_RVDeductibleTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RVDeductibleTypeId = dr("rvdeductibletype_id")
        End Sub

        Public Property RVDeductibleTypeId() As Int32
            Get
                Return m_RVDeductibleTypeId
            End Get
            Set(ByVal value As Int32)
                m_RVDeductibleTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RVWatercraftType is a single-id record loaded from rvwatercrafttype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class RVWatercraftType
        Inherits GenericVersionObject

        <DataMember(Name:="RVWatercraftTypeId")> Private m_RVWatercraftTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RVWatercraftTypeId = dr("rvwatercrafttype_id")
        End Sub

        Public Property RVWatercraftTypeId() As Int32
            Get
                Return m_RVWatercraftTypeId
            End Get
            Set(ByVal value As Int32)
                m_RVWatercraftTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' ScheduledItemsCategory's id column, scheduleditemscategory_id, is the same column name that
    ''' ScheduledItemsCombo and ScheduledItemsType read into their ScheduledItemsCategoryId.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class ScheduledItemsCategory
        Inherits GenericVersionObject

        <DataMember(Name:="ScheduledItemsCategoryId")> Private m_ScheduledItemsCategoryId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ScheduledItemsCategoryId = dr("scheduleditemscategory_id")
        End Sub

        Public Property ScheduledItemsCategoryId() As Int32
            Get
                Return m_ScheduledItemsCategoryId
            End Get
            Set(ByVal value As Int32)
                m_ScheduledItemsCategoryId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' ScheduledItemsCombo stores its own id plus a category id read from the same column name
    ''' ScheduledItemsCategory uses.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class ScheduledItemsCombo
        Inherits GenericVersionObject

        <DataMember(Name:="ScheduledItemsComboId")> Private m_ScheduledItemsComboId As Int32
        <DataMember(Name:="ScheduledItemsCategoryId")> Private m_ScheduledItemsCategoryId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ScheduledItemsComboId = dr("scheduleditemscombo_id")
            ' Both columns are required. Because the id is assigned first, a missing category
            ' column leaves the id set but the category still at its previous value.
            ScheduledItemsCategoryId = dr("scheduleditemscategory_id")
        End Sub

        Public Property ScheduledItemsComboId() As Int32
            Get
                Return m_ScheduledItemsComboId
            End Get
            Set(ByVal value As Int32)
                m_ScheduledItemsComboId = value
            End Set
        End Property

        Public Property ScheduledItemsCategoryId() As Int32
            Get
                Return m_ScheduledItemsCategoryId
            End Get
            Set(ByVal value As Int32)
                m_ScheduledItemsCategoryId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' ScheduledItemsType has the same shape as ScheduledItemsCombo: its own id plus a category id
    ''' read from scheduleditemscategory_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class ScheduledItemsType
        Inherits GenericVersionObject

        <DataMember(Name:="ScheduledItemsTypeId")> Private m_ScheduledItemsTypeId As Int32
        <DataMember(Name:="ScheduledItemsCategoryId")> Private m_ScheduledItemsCategoryId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ScheduledItemsTypeId = dr("scheduleditemstype_id")
            ' Required like the type id, with no fallback when the column is absent or null.
            ScheduledItemsCategoryId = dr("scheduleditemscategory_id")
        End Sub

        Public Property ScheduledItemsTypeId() As Int32
            Get
                Return m_ScheduledItemsTypeId
            End Get
            Set(ByVal value As Int32)
                m_ScheduledItemsTypeId = value
            End Set
        End Property

        Public Property ScheduledItemsCategoryId() As Int32
            Get
                Return m_ScheduledItemsCategoryId
            End Get
            Set(ByVal value As Int32)
                m_ScheduledItemsCategoryId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' ScheduledRatingType holds a subset of RiskCharacteristicType's columns: the rating type id,
    ''' minimum, maximum and the Short category id, without a risk characteristic id or default
    ''' factor.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class ScheduledRatingType
        Inherits GenericVersionObject

        <DataMember(Name:="ScheduledRatingTypeId")> Private m_ScheduledRatingTypeId As Int32
        <DataMember(Name:="Minimum")> Private m_Minimum As Double
        <DataMember(Name:="Maximum")> Private m_Maximum As Double
        <DataMember(Name:="ScheduledRatingTypeCategoryTypeId")> Private m_ScheduledRatingTypeCategoryTypeId As Short

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ScheduledRatingTypeId = dr("scheduledratingtype_id")
            Minimum = dr("minimum")
            Maximum = dr("maximum")
            ' Narrowed with Convert.ToInt16 for the Short field. A value such as 70000 throws
            ' OverflowException, and DBNull throws InvalidCastException.
            ScheduledRatingTypeCategoryTypeId = Convert.ToInt16(dr("scheduledratingtypecategorytype_id"))
        End Sub

        Public Property ScheduledRatingTypeId() As Int32
            Get
                Return m_ScheduledRatingTypeId
            End Get
            Set(ByVal value As Int32)
                m_ScheduledRatingTypeId = value
            End Set
        End Property

        Public Property Minimum() As Double
            Get
                Return m_Minimum
            End Get
            Set(value As Double)
                m_Minimum = value
            End Set
        End Property

        Public Property Maximum() As Double
            Get
                Return m_Maximum
            End Get
            Set(value As Double)
                m_Maximum = value
            End Set
        End Property

        Public Property ScheduledRatingTypeCategoryTypeId() As Short
            Get
                Return m_ScheduledRatingTypeCategoryTypeId
            End Get
            Set(ByVal value As Short)
                m_ScheduledRatingTypeCategoryTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' ScheduledRatingReasonType converts all three of its columns explicitly with Convert, so each
    ''' field gets a width narrower than the Int32 ids used elsewhere.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class ScheduledRatingReasonType
        Inherits GenericVersionObject

        ''' <summary>
        ''' A Byte holds only 0 to 255, so the id range here is far smaller than in the Int32-based
        ''' records.
        ''' </summary>
        <DataMember(Name:="ScheduledRatingReasonTypeId")> Private m_ScheduledRatingReasonTypeId As Byte
        ''' <summary>
        ''' Int16 here, while RiskCharacteristicType.RiskCharacteristicTypeId is Int32. Ids above
        ''' 32767 fit there but overflow on load here.
        ''' </summary>
        <DataMember(Name:="RiskCharacteristicTypeId")> Private m_RiskCharacteristicTypeId As Int16
        <DataMember(Name:="RequireRemarks")> Private m_RequireRemarks As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Convert.ToByte throws OverflowException for negative values or values above 255, for
            ' example 256.
            ScheduledRatingReasonTypeId = Convert.ToByte(dr("scheduledratingreasontype_id"))
            RiskCharacteristicTypeId = Convert.ToInt16(dr("riskcharacteristictype_id"))
            ' Convert.ToBoolean maps numbers by a zero test, so 0 gives False and 2 gives True. It
            ' parses the strings "True" and "False" ignoring case, and throws InvalidCastException
            ' for DBNull.
            RequireRemarks = Convert.ToBoolean(dr("require_remarks"))
        End Sub

        Public Property ScheduledRatingReasonTypeId() As Byte
            Get
                Return m_ScheduledRatingReasonTypeId
            End Get
            Set(ByVal value As Byte)
                m_ScheduledRatingReasonTypeId = value
            End Set
        End Property

        Public Property RiskCharacteristicTypeId() As Int16
            Get
                Return m_RiskCharacteristicTypeId
            End Get
            Set(ByVal value As Int16)
                m_RiskCharacteristicTypeId = value
            End Set
        End Property

        Public Property RequireRemarks() As Boolean
            Get
                Return m_RequireRemarks
            End Get
            Set(ByVal value As Boolean)
                m_RequireRemarks = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' SeatingCapacityType is a single-id record loaded from seatingcapacitytype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class SeatingCapacityType
        Inherits GenericVersionObject

        <DataMember(Name:="SeatingCapacityTypeId")> Private m_SeatingCapacityTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            SeatingCapacityTypeId = dr("seatingcapacitytype_id")
        End Sub

        Public Property SeatingCapacityTypeId() As Int32
            Get
                Return m_SeatingCapacityTypeId
            End Get
            Set(ByVal value As Int32)
                m_SeatingCapacityTypeId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' SecondaryClassType is a single-id record loaded from secondaryclasstype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendorsoft.example/common/objects/1.0")>
    Public Class SecondaryClassType
        Inherits GenericVersionObject

        <DataMember(Name:="SecondaryClassTypeId")> Private m_SecondaryClassTypeId As Int32

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Overloads Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' No fallback: a missing secondaryclasstype_id column or a DBNull value aborts the
            ' load, as in the other unconditional reads.
            SecondaryClassTypeId = dr("secondaryclasstype_id")
        End Sub

        Public Property SecondaryClassTypeId() As Int32
            Get
                Return m_SecondaryClassTypeId
            End Get
            Set(ByVal value As Int32)
                m_SecondaryClassTypeId = value
            End Set
        End Property
    End Class
End Namespace
