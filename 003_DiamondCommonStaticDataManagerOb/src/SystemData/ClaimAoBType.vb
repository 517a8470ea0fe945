' Wraps one claim AOB type row in a serializable object holding the base fields plus an integer id
' from the claimAOBType_id column.
Imports System.Runtime.Serialization


Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class ClaimAOBType
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The mixed-case name matches a column of any casing, since DataTable name lookup is
        ''' case-insensitive when only one column fits. A DBNull value throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimAOBTypeId = dr("claimAOBType_id")
        End Sub

        <DataMember(Name:="ClaimAOBTypeId")> _
        Private m_ClaimAOBTypeId As Integer
        ''' <summary>
        ''' get/set the claimAOBType id
        ''' </summary>
        Public Property ClaimAOBTypeId() As Integer
            Get
                Return m_ClaimAOBTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimAOBTypeId = Value
            End Set
        End Property

    End Class
End Namespace
