' Holds one claim adjuster type row as a serializable object with the base fields, an integer id
' from claimadjustertype_id, and an Enabled flag.
Imports System.Runtime.Serialization


Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class ClaimAdjusterType
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimAdjusterTypeId = dr("claimadjustertype_id")
            ' Convert.ToBoolean turns a numeric flag into True when it is nonzero, so 1 loads as
            ' True and 0 as False. DBNull throws InvalidCastException after the id is already set.
            Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

        <DataMember(Name:="ClaimAdjusterTypeId")> _
        Private m_ClaimAdjusterTypeId As Integer
        ''' <summary>
        ''' get/set the claimadjustertype id
        ''' </summary>
        Public Property ClaimAdjusterTypeId() As Integer
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimAdjusterTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Enabled defaults to False for objects built with the parameterless constructor.
        ''' </summary>
        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
            End Set
        End Property
    End Class
End Namespace
