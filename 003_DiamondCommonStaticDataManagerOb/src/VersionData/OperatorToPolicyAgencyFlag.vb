' Defines small lookup-record types, each a GenericVersionObject subclass that holds one or a few
' key values taken from a database row. Every class has three constructors: a parameterless one,
' and two that pass a DataRow or DataRowView unchanged to the base. Every class also overrides
' LoadObjectSpecificFromDataRow, which copies named columns into typed properties. Each stored
' value lives in a private field marked DataMember, so contract serialization reads and writes the
' fields under fixed wire names in one shared namespace. Column values arrive as Object and are
' converted implicitly on assignment, so a null or out-of-range value fails while the row is being
' loaded.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding a single operator age type key. Most single-key classes below follow
    ''' the same shape: three constructors that pass through to the base, plus one column copy in
    ''' the override.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OperatorAgeType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Nothing in this class sets the key here, so m_OperatorAgeTypeId keeps the Integer
        ''' default of 0 until the setter or a row load assigns it.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The view goes unchanged to the base constructor; this class never reads a DataRowView
        ''' itself, only the DataRow handed to the override.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Reads operatoragetype_id by name. The DataRow indexer throws ArgumentException if the
        ''' table has no such column. The implicit Object-to-Integer conversion throws
        ''' InvalidCastException on DBNull, so the query behind this row must return a non-null key.
        ''' This implicit assignment compiles only with Option Strict Off.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            OperatorAgeTypeId = dr("operatoragetype_id")
        End Sub

        ''' <summary>
        ''' DataMember sits on the private field, so the serializer fills the field directly and
        ''' bypasses the property setter. The Name argument fixes the wire element name, so renaming
        ''' the field is harmless, but changing Name breaks payloads written with the old name.
        ''' </summary>
        <DataMember(Name:="OperatorAgeTypeId")> Private m_OperatorAgeTypeId As Integer

        Public Property OperatorAgeTypeId() As Integer
            Get
                Return m_OperatorAgeTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OperatorAgeTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for operator types, loaded from operatortype_id with the same rules
    ''' as OperatorAgeType.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OperatorType
        Inherits GenericVersionObject

        ''' <summary>
        ''' A default-built instance carries key 0, which matches a row whose operatortype_id is 0
        ''' as far as this class can tell.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The key column is mandatory; there is no presence check, so a result set without
            ' operatortype_id throws here.
            OperatorTypeId = dr("operatortype_id")
        End Sub

        <DataMember(Name:="OperatorTypeId")> Private m_OperatorTypeId As Integer

        Public Property OperatorTypeId() As Integer
            Get
                Return m_OperatorTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OperatorTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for operator use types.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OperatorUseType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A stored value outside the Integer range, for example a bigint of 3000000000, throws
            ' OverflowException during the implicit conversion rather than being truncated.
            OperatorUseTypeId = dr("operatorusetype_id")
        End Sub

        <DataMember(Name:="OperatorUseTypeId")> Private m_OperatorUseTypeId As Integer

        Public Property OperatorUseTypeId() As Integer
            Get
                Return m_OperatorUseTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OperatorUseTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record keyed by ordinarypayrolltype_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OrdinaryPayrollType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' DBNull in ordinarypayrolltype_id throws InvalidCastException; the key cannot be
            ' null.
            OrdinaryPayrollTypeId = dr("ordinarypayrolltype_id")
        End Sub

        <DataMember(Name:="OrdinaryPayrollTypeId")> Private m_OrdinaryPayrollTypeId As Integer

        Public Property OrdinaryPayrollTypeId() As Integer
            Get
                Return m_OrdinaryPayrollTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OrdinaryPayrollTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Two-key record pairing an other-coverages key with a coverage code key, both Integer.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OtherCoveragesType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Both columns are required here. OtherThanCollisionType guards coveragecode_id with
            ' Columns.Contains, but this class does not, so a result set lacking that column
            ' throws ArgumentException instead of defaulting to 0.
            OtherCoveragesId = dr("othercoverages_id")
            ' The coverage code is converted independently of the first key. If the first key
            ' converts and this one fails, the exception leaves the instance partly filled.
            CoverageCodeId = dr("coveragecode_id")
        End Sub

        <DataMember(Name:="OtherCoveragesId")> Private m_OtherCoveragesId As Integer

        Public Property OtherCoveragesId() As Integer
            Get
                Return m_OtherCoveragesId
            End Get
            Set(ByVal Value As Integer)
                m_OtherCoveragesId = Value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as CoverageCodeId, the same wire name used by OtherThanCollisionType and
        ''' PersonalFloaterType, so clients can map all three by one element name.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for other insurance carrier types.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OtherInsuranceCarrierType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Required column, no presence or null check; the same failure modes apply as for
            ' OperatorAgeType.
            OtherInsuranceCarrierTypeId = dr("otherinsurancecarriertype_id")
        End Sub

        <DataMember(Name:="OtherInsuranceCarrierTypeId")> Private m_OtherInsuranceCarrierTypeId As Integer

        Public Property OtherInsuranceCarrierTypeId() As Integer
            Get
                Return m_OtherInsuranceCarrierTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OtherInsuranceCarrierTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for other-than-collision subtypes.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OtherThanCollisionSubType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy; DBNull or a missing column aborts the load with an exception.
            OtherThanCollisionSubTypeId = dr("otherthancollisionsubtype_id")
        End Sub

        <DataMember(Name:="OtherThanCollisionSubTypeId")> Private m_OtherThanCollisionSubTypeId As Integer

        Public Property OtherThanCollisionSubTypeId() As Integer
            Get
                Return m_OtherThanCollisionSubTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OtherThanCollisionSubTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Pairs an other-than-collision type key with a coverage code key that may be absent from the
    ''' source result set.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OtherThanCollisionType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The type key is mandatory and is read before the optional column, so a missing type
            ' key fails before coverage code handling is reached.
            OtherThanCollisionTypeId = dr("otherthancollisiontype_id")
            ' The check is against the table's column set, not this row's value. If the column
            ' exists but this row holds DBNull, the assignment below still throws
            ' InvalidCastException.
            If dr.Table.Columns.Contains("coveragecode_id") Then
                CoverageCodeId = dr("coveragecode_id")
            Else
                ' An absent column maps to 0, the same value the parameterless constructor leaves,
                ' so CoverageCodeId alone cannot tell an absent column from a stored code of 0.
                CoverageCodeId = 0
            End If
        End Sub

        <DataMember(Name:="OtherThanCollisionTypeId")> Private m_OtherThanCollisionTypeId As Integer

        Public Property OtherThanCollisionTypeId() As Integer
            Get
                Return m_OtherThanCollisionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OtherThanCollisionTypeId = Value
            End Set
        End Property

        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for reasons for overriding a deposit premium.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OverrideDepositPremiumReasonType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Straight copy of overridedepositpremiumreasontype_id; the column must exist and be
            ' non-null.
            OverrideDepositPremiumReasonTypeId = dr("overridedepositpremiumreasontype_id")
        End Sub

        <DataMember(Name:="OverrideDepositPremiumReasonTypeId")> Private m_OverrideDepositPremiumReasonTypeId As Integer

        Public Property OverrideDepositPremiumReasonTypeId() As Integer
            Get
                Return m_OverrideDepositPremiumReasonTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OverrideDepositPremiumReasonTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key record declared with DataContract only, without the Serializable attribute that
    ''' most classes in this file carry. Contract serialization still covers its DataMember field.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OwnerInformation
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy; a missing or null ownerinformation_id throws.
            OwnerInformationId = dr("ownerinformation_id")
        End Sub

        <DataMember(Name:="OwnerInformationId")> Private m_OwnerInformationId As Integer

        Public Property OwnerInformationId() As Integer
            Get
                Return m_OwnerInformationId
            End Get
            Set(ByVal Value As Integer)
                m_OwnerInformationId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key owner type record, also declared with DataContract but without Serializable, like
    ''' OwnerInformation.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OwnerType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy from ownertype_id.
            OwnerTypeId = dr("ownertype_id")
        End Sub

        <DataMember(Name:="OwnerTypeId")> Private m_OwnerTypeId As Integer

        Public Property OwnerTypeId() As Integer
            Get
                Return m_OwnerTypeId
            End Get
            Set(ByVal Value As Integer)
                m_OwnerTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key record for package modification assignment types.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PackageModificationAssignmentType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The mixed-case column name still matches a lowercase column. DataColumnCollection
            ' first tries an exact-case match, then falls back to a case-insensitive lookup when
            ' the name is unambiguous.
            PackageModificationAssignmentTypeId = dr("PackageModificationAssignmentType_id")
        End Sub

        <DataMember(Name:="PackageModificationAssignmentTypeId")> Private m_PackageModificationAssignmentTypeId As Integer

        Public Property PackageModificationAssignmentTypeId() As Integer
            Get
                Return m_PackageModificationAssignmentTypeId
            End Get
            Set(ByVal value As Integer)
                ' This setter uses a lower-case value parameter where most classes here use Value;
                ' VB is case-insensitive, so the two are equivalent.
                m_PackageModificationAssignmentTypeId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for package types.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PackageType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy from packagetype_id.
            PackageTypeId = dr("packagetype_id")
        End Sub

        <DataMember(Name:="PackageTypeId")> Private m_PackageTypeId As Integer

        Public Property PackageTypeId() As Integer
            Get
                Return m_PackageTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PackageTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds a Byte-sized passenger liability key plus an optional AcordCode string. The property
    ''' and wire name end in upper-case ID rather than the Id used elsewhere.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PassengerLiabilityType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The key is stored as Byte, so the implicit conversion accepts only 0 through 255. A
            ' column value of 300 or of -1 throws OverflowException here.
            PassengerLiabilityTypeID = dr("passengerliabilitytype_id")
            ' acord_code is optional. When the column exists, ToString turns DBNull into an empty
            ' string. AcordCode is therefore empty both when the column is missing and when this
            ' row's value is null, and the null case does not throw.
            If dr.Table.Columns.Contains("acord_code") Then
                AcordCode = dr("acord_code").ToString()
            Else
                AcordCode = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' DataContract member names are case-sensitive, so a client must use
        ''' PassengerLiabilityTypeID with upper-case ID to bind this value.
        ''' </summary>
        <DataMember(Name:="PassengerLiabilityTypeID")> Private m_PassengerLiabilityTypeID As Byte

        Public Property PassengerLiabilityTypeID() As Byte
            Get
                Return m_PassengerLiabilityTypeID
            End Get
            Set(ByVal Value As Byte)
                m_PassengerLiabilityTypeID = Value
            End Set
        End Property

        ''' <summary>
        ''' AcordCode is Nothing after the parameterless constructor but never Nothing after a row
        ''' load. Callers testing for an empty code should allow both.
        ''' </summary>
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String

        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal Value As String)
                m_AcordCode = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Integer performance type key plus AcordCode, loaded with the same optional-column handling
    ''' as PassengerLiabilityType.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PerformanceType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PerformanceTypeId = dr("performancetype_id")
            ' Same guard as PassengerLiabilityType: a missing acord_code column gives
            ' String.Empty, and a null value also ends up empty through ToString.
            If dr.Table.Columns.Contains("acord_code") Then
                AcordCode = dr("acord_code").ToString()
            Else
                AcordCode = String.Empty
            End If
        End Sub

        <DataMember(Name:="PerformanceTypeId")> Private m_PerformanceTypeId As Integer

        Public Property PerformanceTypeId() As Integer
            Get
                Return m_PerformanceTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PerformanceTypeId = Value
            End Set
        End Property

        <DataMember(Name:="AcordCode")> Private m_AcordCode As String

        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal Value As String)
                m_AcordCode = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Two-key record pairing a personal floater key with a coverage code key.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PersonalFloaterType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Like OtherCoveragesType, both columns are required with no presence check. The
            ' floater key is converted first, so a bad value there stops the load before
            ' coveragecode_id is read.
            PersonalFloaterId = dr("personalfloater_id")
            CoverageCodeId = dr("coveragecode_id")
        End Sub

        <DataMember(Name:="PersonalFloaterId")> Private m_PersonalFloaterId As Integer

        Public Property PersonalFloaterId() As Integer
            Get
                Return m_PersonalFloaterId
            End Get
            Set(ByVal Value As Integer)
                m_PersonalFloaterId = Value
            End Set
        End Property

        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for personal liability types.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PersonalLiabilityType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy from personalliabilitytype_id.
            PersonalLiabilityTypeId = dr("personalliabilitytype_id")
        End Sub

        <DataMember(Name:="PersonalLiabilityTypeId")> Private m_PersonalLiabilityTypeId As Integer

        Public Property PersonalLiabilityTypeId() As Integer
            Get
                Return m_PersonalLiabilityTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PersonalLiabilityTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Integer key plus a rate grade kept as text.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PersonalPropertyRateGradeType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The mixed-case column name resolves through DataColumnCollection's case-insensitive
            ' fallback, the same as in PackageModificationAssignmentType.
            PersonalPropertyRateGradeTypeId = dr("PersonalPropertyRateGradeType_id")
            ' rate_grade has no Contains guard, so the column must exist. It tolerates null,
            ' because ToString on DBNull yields an empty string. A numeric column value such as 3
            ' becomes the text "3".
            RateGrade = dr("rate_grade").ToString()
        End Sub

        <DataMember(Name:="PersonalPropertyRateGradeTypeId")> Private m_PersonalPropertyRateGradeTypeId As Integer

        Public Property PersonalPropertyRateGradeTypeId() As Integer
            Get
                Return m_PersonalPropertyRateGradeTypeId
            End Get
            Set(ByVal value As Integer)
                m_PersonalPropertyRateGradeTypeId = value
            End Set
        End Property

        <DataMember(Name:="RateGrade")> Private m_RateGrade As String

        Public Property RateGrade() As String
            Get
                Return m_RateGrade
            End Get
            Set(ByVal value As String)
                m_RateGrade = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for personal property rate groups.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PersonalPropertyRateGroupType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy; a missing or null column throws.
            PersonalPropertyRateGroupTypeId = dr("personalpropertyrategrouptype_id")
        End Sub

        <DataMember(Name:="PersonalPropertyRateGroupTypeId")> Private m_PersonalPropertyRateGroupTypeId As Integer

        Public Property PersonalPropertyRateGroupTypeId() As Integer
            Get
                Return m_PersonalPropertyRateGroupTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PersonalPropertyRateGroupTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Personal property type key plus an Integer limit.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PersonalPropertyType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PersonalPropertyTypeId = dr("personalpropertytype_id")
            ' Limit is Integer, so a decimal column value is rounded by the implicit conversion
            ' using round-half-to-even: 2.5 becomes 2 and 3.5 becomes 4. A null limit throws
            ' InvalidCastException.
            Limit = dr("limit")
        End Sub

        <DataMember(Name:="PersonalPropertyTypeId")> Private m_PersonalPropertyTypeId As Integer

        Public Property PersonalPropertyTypeId() As Integer
            Get
                Return m_PersonalPropertyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PersonalPropertyTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' The limit is serialized as a whole number, so any fractional part lost on load is also
        ''' absent from serialized output.
        ''' </summary>
        <DataMember(Name:="Limit")> Private m_Limit As Integer

        Public Property Limit() As Integer
            Get
                Return m_Limit
            End Get
            Set(ByVal Value As Integer)
                m_Limit = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record keyed by personsinhousehold_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PersonsInHousehold
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy; the same DBNull and missing-column failures apply.
            PersonsInHouseholdId = dr("personsinhousehold_id")
        End Sub

        <DataMember(Name:="PersonsInHouseholdId")> Private m_PersonsInHouseholdId As Integer

        Public Property PersonsInHouseholdId() As Integer
            Get
                Return m_PersonsInHouseholdId
            End Get
            Set(ByVal Value As Integer)
                m_PersonsInHouseholdId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for pilot certification types.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PilotCertificationType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The camel-case fragment in the column name still matches a lowercase column through
            ' the case-insensitive fallback of DataColumnCollection.
            PilotCertificationTypeId = dr("pilotCertificationtype_id")
        End Sub

        <DataMember(Name:="PilotCertificationTypeId")> Private m_PilotCertificationTypeId As Integer

        Public Property PilotCertificationTypeId() As Integer
            Get
                Return m_PilotCertificationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PilotCertificationTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Pilot history entry type: a key, a flag saying whether its value is a date, and a row and a
    ''' column position.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PilotHistoryType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' All four columns are required and read in order, so the first bad column stops the
            ' load and leaves later fields at their defaults.
            PilotHistoryTypeId = dr("pilothistorytype_id")
            ' is_date converts to Boolean implicitly. A bit column maps directly, and a numeric
            ' column yields False for 0 and True for any other value such as 1 or -1. DBNull
            ' throws.
            IsDate = dr("is_date")
            ' The two positions are assigned through their property setters, which call the base
            ' SetFieldValue2. The other fields in this file are stored directly.
            RowPosition = dr("row_position")
            ColPosition = dr("col_position")
        End Sub

        <DataMember(Name:="PilotHistoryTypeId")> Private m_PilotHistoryTypeId As Integer

        Public Property PilotHistoryTypeId() As Integer
            Get
                Return m_PilotHistoryTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PilotHistoryTypeId = Value
            End Set
        End Property

        <DataMember(Name:="IsDate")> Private m_IsDate As Boolean

        Public Property IsDate() As Boolean
            Get
                Return m_IsDate
            End Get
            Set(ByVal Value As Boolean)
                m_IsDate = Value
            End Set
        End Property

        <DataMember(Name:="RowPosition")> Private m_RowPosition As Integer

        Public Property RowPosition() As Integer
            Get
                Return m_RowPosition
            End Get
            Set(ByVal value As Integer)
                ' Unlike every other setter in this file, this one delegates to the base
                ' SetFieldValue2, passing the field by reference with the property name and True.
                ' If the property is renamed, the name string must be changed with it.
                SetFieldValue2(m_RowPosition, value, "RowPosition", True)
            End Set
        End Property

        <DataMember(Name:="ColPosition")> Private m_ColPosition As Integer

        Public Property ColPosition() As Integer
            Get
                Return m_ColPosition
            End Get
            Set(ByVal value As Integer)
                ' Same delegation as RowPosition, passing "ColPosition" as the name.
                SetFieldValue2(m_ColPosition, value, "ColPosition", True)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for PIP medical expense deductibles.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PIPMedicalExpenseDeductible
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy from pipmedicalexpensedeductible_id.
            PIPMedicalExpenseDeductibleId = dr("pipmedicalexpensedeductible_id")
        End Sub

        <DataMember(Name:="PIPMedicalExpenseDeductibleId")> Private m_PIPMedicalExpenseDeductibleId As Integer

        Public Property PIPMedicalExpenseDeductibleId() As Integer
            Get
                Return m_PIPMedicalExpenseDeductibleId
            End Get
            Set(ByVal Value As Integer)
                m_PIPMedicalExpenseDeductibleId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for PIP medical expense deductible options. It is a separate type
    ''' from PIPMedicalExpenseDeductible, with its own key column.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PIPMedicalExpenseDeductibleOption
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy; the option key does not fall back to the deductible key.
            PIPMedicalExpenseDeductibleOptionId = dr("pipmedicalexpensedeductibleoption_id")
        End Sub

        <DataMember(Name:="PIPMedicalExpenseDeductibleOptionId")> Private m_PIPMedicalExpenseDeductibleOptionId As Integer

        Public Property PIPMedicalExpenseDeductibleOptionId() As Integer
            Get
                Return m_PIPMedicalExpenseDeductibleOptionId
            End Get
            Set(ByVal Value As Integer)
                m_PIPMedicalExpenseDeductibleOptionId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record for PIP types.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PIPType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy from piptype_id.
            PIPTypeId = dr("piptype_id")
        End Sub

        <DataMember(Name:="PIPTypeId")> Private m_PIPTypeId As Integer

        Public Property PIPTypeId() As Integer
            Get
                Return m_PIPTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PIPTypeId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single-key lookup record keyed by pipworklossperson_id.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PIPWorkLossPerson
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy; null or missing values throw.
            PIPWorkLossPersonId = dr("pipworklossperson_id")
        End Sub

        <DataMember(Name:="PIPWorkLossPersonId")> Private m_PIPWorkLossPersonId As Integer

        Public Property PIPWorkLossPersonId() As Integer
            Get
                Return m_PIPWorkLossPersonId
            End Get
            Set(ByVal Value As Integer)
                m_PIPWorkLossPersonId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Lookup record keyed by a policy agency flags code. The column and property use plural Flags
    ''' while the class name is singular, so search for both forms when tracing its use.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PolicyAgencyFlag
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Mandatory key copy from policyagencyflagscode_id; a missing column throws
            ' ArgumentException and DBNull throws InvalidCastException.
            PolicyAgencyFlagsCodeId = dr("policyagencyflagscode_id")
        End Sub

        <DataMember(Name:="PolicyAgencyFlagsCodeId")> Private m_PolicyAgencyFlagsCodeId As Integer

        Public Property PolicyAgencyFlagsCodeId() As Integer
            Get
                Return m_PolicyAgencyFlagsCodeId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyAgencyFlagsCodeId = Value
            End Set
        End Property

    End Class

End Namespace
