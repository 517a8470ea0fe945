' Serializable record of a reinsurance parameter type that holds its own id, a reinsurance type id
' and a status id. The DataRow and DataRowView constructors forward the row to
' GenericSystemObject, and the LoadObjectSpecificFromDataRow override fills the three ids from the
' matching columns.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReinsuranceParameterType
        Inherits GenericSystemObject

#Region " Member Variables "

        ''' <summary>
        ''' Int32 is the same type as the Integer used in the sibling classes, so these fields
        ''' serialize and convert exactly like their Integer ids.
        ''' </summary>
        <DataMember(Name:="ReinsuranceParameterTypeId")> Private m_ReinsuranceParameterTypeId As Int32
        <DataMember(Name:="ReinsuranceTypeId")> Private m_ReinsuranceTypeId As Int32
        <DataMember(Name:="StatusId")> Private m_StatusId As Int32

#End Region

#Region " Constructors "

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

#Region " Private methods "

        ''' <summary>
        ''' Reads three integer columns by name. Any DBNull value fails the CInt conversion with
        ''' InvalidCastException, and any fractional value is rounded to the nearest even integer.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ReinsuranceParameterTypeId = CInt(dr.Item("reinsuranceparametertype_id"))
            ReinsuranceTypeId = CInt(dr.Item("reinsurancetype_id"))
            StatusId = CInt(dr.Item("status_id"))

        End Sub

#End Region

#Region " Public Properties "

        Public Property ReinsuranceParameterTypeId() As Int32
            Get
                Return m_ReinsuranceParameterTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ReinsuranceParameterTypeId = Value
            End Set
        End Property

        Public Property ReinsuranceTypeId() As Int32
            Get
                Return m_ReinsuranceTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ReinsuranceTypeId = Value
            End Set
        End Property

        Public Property StatusId() As Int32
            Get
                Return m_StatusId
            End Get
            Set(ByVal Value As Int32)
                m_StatusId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
