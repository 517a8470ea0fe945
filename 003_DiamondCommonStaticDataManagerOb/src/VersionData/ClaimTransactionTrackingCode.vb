' Wraps one claim transaction tracking code row as a serializable version object holding an id and
' an enabled flag. The DataRow constructors pass the row to GenericVersionObject, and the load
' override fills both properties from the claimtransactiontrackingcode_id and enabled columns.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ClaimTransactionTrackingCode
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="ClaimTransactionTrackingCodeId")> _
        Private m_ClaimTransactionTrackingCodeId As Integer
        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean
#End Region

        ''' <summary>
        ''' Without a row, the id stays 0 and Enabled stays False.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A DBNull id throws InvalidCastException through implicit conversion. The enabled column
        ''' may be bit or numeric, and any nonzero value becomes True.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimTransactionTrackingCodeId = dr("claimtransactiontrackingcode_id")
            Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

        ''' <summary>
        ''' Value of the ClaimTransactionTrackingCodeId
        ''' </summary>
        Public Property ClaimTransactionTrackingCodeId() As Integer
            Get
                Return m_ClaimTransactionTrackingCodeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimTransactionTrackingCodeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the Enabled
        ''' </summary>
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
