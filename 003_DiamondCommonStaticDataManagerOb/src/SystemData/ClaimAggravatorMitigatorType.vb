' Represents one claim aggravator or mitigator type row as a serializable object: the base fields,
' an integer id, and two independent Boolean flags. The loading override reads the id, then
' is_aggravator, then is_mitigator, so a DBNull in a later column throws after the earlier ones
' are stored.
Imports System.Runtime.Serialization


Imports Diamond.Common.Objects


Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class ClaimAggravatorMitigatorType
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
            ClaimAggravatorMitigatorTypeId = dr("claimaggravatormitigatortype_id")
            ' Each flag converts on its own, and nothing here requires exactly one to be True. A
            ' row with both columns at 1 loads as both True, and a row with both at 0 loads as
            ' neither.
            IsAggravator = Convert.ToBoolean(dr("is_aggravator"))
            IsMitigator = Convert.ToBoolean(dr("is_mitigator"))
        End Sub

        <DataMember(Name:="ClaimAggravatorMitigatorTypeId")> _
        Private m_ClaimAggravatorMitigatorTypeId As Integer
        ''' <summary>
        ''' get/set the claimaggravatormitigatortype id
        ''' </summary>
        Public Property ClaimAggravatorMitigatorTypeId() As Integer
            Get
                Return m_ClaimAggravatorMitigatorTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimAggravatorMitigatorTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' This flag is serialized under IsAggravator, separately from IsMitigator.
        ''' </summary>
        <DataMember(Name:="IsAggravator")> _
        Private m_IsAggravator As Boolean
        Public Property IsAggravator() As Boolean
            Get
                Return m_IsAggravator
            End Get
            Set(ByVal Value As Boolean)
                m_IsAggravator = Value
            End Set
        End Property

        <DataMember(Name:="IsMitigator")> _
        Private m_IsMitigator As Boolean
        Public Property IsMitigator() As Boolean
            Get
                Return m_IsMitigator
            End Get
            Set(ByVal Value As Boolean)
                m_IsMitigator = Value
            End Set
        End Property
    End Class
End Namespace
