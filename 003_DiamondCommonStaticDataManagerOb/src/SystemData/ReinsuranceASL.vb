' Holds a reinsurance ASL record as four integer ids: its own id plus the ASL, reinsurance treaty
' and status ids. It is loaded from a DataRow or filled by data-contract deserialization. The row
' constructors forward to the GenericSystemObject base, and the LoadObjectSpecificFromDataRow
' override copies the four columns onto the properties. An object made with the empty constructor
' has all four ids at zero.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReinsuranceASL
        Inherits GenericSystemObject

#Region " Member Variables "

        <DataMember(Name:="ReinsuranceASLId")> Private m_ReinsuranceASLId As Integer
        <DataMember(Name:="ASLId")> Private m_ASLId As Integer
        <DataMember(Name:="ReinsuranceTreatyId")> Private m_ReinsuranceTreatyId As Integer
        <DataMember(Name:="StatusId")> Private m_StatusId As Integer
#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes only the view's underlying row, so it behaves the same as the DataRow
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region
        ''' <summary>
        ''' Every one of the four columns must exist and hold a non-null value. CInt throws
        ''' InvalidCastException on DBNull, and a missing column name throws from DataRow.Item.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ReinsuranceASLId = CInt(dr.Item("reinsuranceasl_id"))
            ASLId = CInt(dr.Item("asl_id"))
            ReinsuranceTreatyId = CInt(dr.Item("reinsurancetreaty_id"))
            StatusId = CInt(dr.Item("status_id"))
        End Sub
#Region " Private Methods & Functions "

#End Region

#Region " Public Properties "

        Public Property ReinsuranceASLId() As Integer
            Get
                Return m_ReinsuranceASLId
            End Get
            Set(ByVal Value As Integer)
                m_ReinsuranceASLId = Value
            End Set
        End Property

        Public Property ASLId() As Integer
            Get
                Return m_ASLId
            End Get
            Set(ByVal Value As Integer)
                m_ASLId = Value
            End Set
        End Property

        Public Property ReinsuranceTreatyId() As Integer
            Get
                Return m_ReinsuranceTreatyId
            End Get
            Set(ByVal Value As Integer)
                m_ReinsuranceTreatyId = Value
            End Set
        End Property
        Public Property StatusId() As Integer
            Get
                Return m_StatusId
            End Get
            Set(ByVal Value As Integer)
                m_StatusId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
