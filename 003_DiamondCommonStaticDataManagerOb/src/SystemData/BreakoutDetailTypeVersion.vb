' Loads one versioned breakout detail type row into a serializable object. Unlike the other
' classes here, it derives from GenericSystemObject rather than GenericDescriptionSystemObject.
' Besides its own id, it carries the ids read by BreakoutDetailType, BreakoutLevel and
' BreakoutType under the same column names, plus a company state lob id, a data type id and a pair
' of effective and expiration dates. Both row constructors pass the row to the base class, and the
' loading override then copies seven columns.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class BreakoutDetailTypeVersion
        Inherits GenericSystemObject
        ''' <summary>
        ''' The fields stay at their defaults: zero for the ids and the default Date value for both
        ''' dates.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
        ''' <summary>
        ''' Columns are read top to bottom. A DBNull in expiration_date, for example, throws
        ''' InvalidCastException after the four ids and EffectiveDate are already assigned, leaving
        ''' the object partly loaded.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BreakoutDetailTypeId = dr("breakoutdetailtype_id")
            CompanyStateLobId = dr("companystatelob_id")
            BreakoutLevelId = dr("breakoutlevel_id")
            BreakoutTypeId = dr("breakouttype_id")
            ' Convert.ToDateTime accepts a DateTime value or a parsable string, and DBNull throws.
            EffectiveDate = Convert.ToDateTime(dr("effective_date"))
            ' No ordering between the two dates is checked, so an expiration before the effective
            ' date loads without error.
            ExpirationDate = Convert.ToDateTime(dr("expiration_date"))
            DataTypeId = dr("datatype_id")
        End Sub
        <DataMember(Name:="BreakoutDetailTypeId")> _
        Private m_BreakoutDetailTypeId As Integer
        Public Property BreakoutDetailTypeId() As Integer
            Get
                Return m_BreakoutDetailTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BreakoutDetailTypeId = Value
            End Set
        End Property
        <DataMember(Name:="CompanyStateLobId")> _
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property
        <DataMember(Name:="BreakoutLevelId")> _
        Private m_BreakoutLevelId As Integer
        Public Property BreakoutLevelId() As Integer
            Get
                Return m_BreakoutLevelId
            End Get
            Set(ByVal Value As Integer)
                m_BreakoutLevelId = Value
            End Set
        End Property
        <DataMember(Name:="BreakoutTypeId")> _
        Private m_BreakoutTypeId As Integer
        Public Property BreakoutTypeId() As Integer
            Get
                Return m_BreakoutTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BreakoutTypeId = Value
            End Set
        End Property
        <DataMember(Name:="EffectiveDate")> _
        Private m_EffectiveDate As Date
        Public Property EffectiveDate() As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As Date)
                m_EffectiveDate = Value
            End Set
        End Property
        <DataMember(Name:="ExpirationDate")> _
        Private m_ExpirationDate As Date
        Public Property ExpirationDate() As Date
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal Value As Date)
                m_ExpirationDate = Value
            End Set
        End Property
        <DataMember(Name:="DataTypeId")> _
        Private m_DataTypeId As Integer
        Public Property DataTypeId() As Integer
            Get
                Return m_DataTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DataTypeId = Value
            End Set
        End Property

    End Class
End Namespace
