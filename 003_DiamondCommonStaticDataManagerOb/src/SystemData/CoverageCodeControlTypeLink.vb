' Describes which input controls apply to one coverage code, keyed by CoverageCodeID. It holds ten
' Boolean flags, each named after a limit, date, checkbox or well-count control. Data arrives as a
' DataRow through the base constructors, and LoadObjectSpecificFromDataRow copies the id and each
' flag from a column of the same name as its property. Every field is a DataContract member, so
' the flags travel to clients exactly as loaded.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class CoverageCodeControlTypeLink
        Inherits GenericSystemObject


#Region "MEMBER VARIABLES"

        ''' <summary>
        ''' Serialized as CoverageCodeID with a capital ID, unlike the Id suffix used by the other
        ''' types here, so clients must match that casing.
        ''' </summary>
        <DataMember(Name:="CoverageCodeID")>
        Private m_CoverageCodeID As Integer

        ''' <summary>
        ''' Each flag defaults to False on a new instance until LoadObjectSpecificFromDataRow or a
        ''' setter changes it.
        ''' </summary>
        <DataMember(Name:="IncreasedLimitInsNumeric")>
        Private m_IncreasedLimitInsNumeric As Boolean

        ''' <summary>
        ''' Included, increased and total limits each have a numeric flag and a combo flag. The two
        ''' are independent fields, and nothing here stops both from being True.
        ''' </summary>
        <DataMember(Name:="IncludedLimitInsNumeric")>
        Private m_IncludedLimitInsNumeric As Boolean

        <DataMember(Name:="TotalLimitInsNumeric")>
        Private m_TotalLimitInsNumeric As Boolean

        <DataMember(Name:="IncreasedLimitInsCombo")>
        Private m_IncreasedLimitInsCombo As Boolean

        <DataMember(Name:="IncludedLimitInsCombo")>
        Private m_IncludedLimitInsCombo As Boolean

        <DataMember(Name:="TotalLimitInsCombo")>
        Private m_TotalLimitInsCombo As Boolean

        <DataMember(Name:="IncludedLimitTextBox")>
        Private m_IncludedLimitTextBox As Boolean

        <DataMember(Name:="EffectiveInsDateTime")>
        Private m_EffectiveInsDateTime As Boolean

        <DataMember(Name:="DescribedLocationInsCheckbox")>
        Private m_DescribedLocationInsCheckbox As Boolean

        <DataMember(Name:="NumberOfWellsInsNumeric")>
        Private m_NumberOfWellsInsNumeric As Boolean

#End Region

#Region "PUBLIC PROPERTIES"

        Public Property CoverageCodeID() As Integer
            Get
                Return m_CoverageCodeID
            End Get
            Set(value As Integer)
                m_CoverageCodeID = value
            End Set
        End Property

        Public Property IncreasedLimitInsNumeric() As Boolean
            Get
                Return m_IncreasedLimitInsNumeric
            End Get
            Set(value As Boolean)
                m_IncreasedLimitInsNumeric = value
            End Set
        End Property

        Public Property IncludedLimitInsNumeric() As Boolean
            Get
                Return m_IncludedLimitInsNumeric
            End Get
            Set(value As Boolean)
                m_IncludedLimitInsNumeric = value
            End Set
        End Property

        Public Property TotalLimitInsNumeric() As Boolean
            Get
                Return m_TotalLimitInsNumeric
            End Get
            Set(value As Boolean)
                m_TotalLimitInsNumeric = value
            End Set
        End Property

        Public Property IncreasedLimitInsCombo() As Boolean
            Get
                Return m_IncreasedLimitInsCombo
            End Get
            Set(value As Boolean)
                m_IncreasedLimitInsCombo = value
            End Set
        End Property

        Public Property IncludedLimitInsCombo() As Boolean
            Get
                Return m_IncludedLimitInsCombo
            End Get
            Set(value As Boolean)
                m_IncludedLimitInsCombo = value
            End Set
        End Property

        Public Property TotalLimitInsCombo() As Boolean
            Get
                Return m_TotalLimitInsCombo
            End Get
            Set(value As Boolean)
                m_TotalLimitInsCombo = value
            End Set
        End Property

        Public Property IncludedLimitTextBox() As Boolean
            Get
                Return m_IncludedLimitTextBox
            End Get
            Set(value As Boolean)
                m_IncludedLimitTextBox = value
            End Set
        End Property

        Public Property EffectiveInsDateTime() As Boolean
            Get
                Return m_EffectiveInsDateTime
            End Get
            Set(value As Boolean)
                m_EffectiveInsDateTime = value
            End Set
        End Property

        Public Property DescribedLocationInsCheckbox() As Boolean
            Get
                Return m_DescribedLocationInsCheckbox
            End Get
            Set(value As Boolean)
                m_DescribedLocationInsCheckbox = value
            End Set
        End Property

        Public Property NumberOfWellsInsNumeric() As Boolean
            Get
                Return m_NumberOfWellsInsNumeric
            End Get
            Set(value As Boolean)
                m_NumberOfWellsInsNumeric = value
            End Set
        End Property

#End Region

#Region "CONSTRUCTORS"
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region
        ''' <summary>
        ''' coveragecode_id is converted implicitly, while every flag column goes through
        ''' Convert.ToBoolean. That call turns a non-zero number into True and reads the strings
        ''' True or False. For example, a bit column holding 1 gives True and 0 gives False. A null
        ''' in any flag column raises an InvalidCastException and leaves the flags after it
        ''' unassigned.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            CoverageCodeID = dr("coveragecode_id")
            ' Flag column names match the property names exactly, unlike the lowercase underscore
            ' style of the id column, so renaming either side requires renaming both.
            IncreasedLimitInsNumeric = Convert.ToBoolean(dr("IncreasedLimitInsNumeric"))
            IncludedLimitInsNumeric = Convert.ToBoolean(dr("IncludedLimitInsNumeric"))
            TotalLimitInsNumeric = Convert.ToBoolean(dr("TotalLimitInsNumeric"))
            IncreasedLimitInsCombo = Convert.ToBoolean(dr("IncreasedLimitInsCombo"))
            IncludedLimitInsCombo = Convert.ToBoolean(dr("IncludedLimitInsCombo"))
            TotalLimitInsCombo = Convert.ToBoolean(dr("TotalLimitInsCombo"))
            IncludedLimitTextBox = Convert.ToBoolean(dr("IncludedLimitTextBox"))
            EffectiveInsDateTime = Convert.ToBoolean(dr("EffectiveInsDateTime"))
            DescribedLocationInsCheckbox = Convert.ToBoolean(dr("DescribedLocationInsCheckbox"))
            ' This is the last assignment. If any earlier column is missing from the row, DataRow
            ' throws an ArgumentException and this flag keeps its previous value.
            NumberOfWellsInsNumeric = Convert.ToBoolean(dr("NumberOfWellsInsNumeric"))
        End Sub
    End Class
End Namespace
