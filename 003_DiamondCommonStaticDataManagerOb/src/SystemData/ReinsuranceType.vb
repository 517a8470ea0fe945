' Lookup entry for a reinsurance type that adds an integer type id and a status id to
' GenericDescriptionSystemObject; both are read from the row in the LoadObjectSpecificFromDataRow
' override.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReinsuranceType
        Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <DataMember(Name:="ReinsuranceTypeId")> Private m_ReinsuranceTypeId As Int32
        <DataMember(Name:="StatusId")> Private m_StatusId As Int32

#End Region

#Region " Public Methods "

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

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Both columns must hold non-null values. CInt throws InvalidCastException on DBNull
            ' and rounds a fractional value to the nearest even integer.
            ReinsuranceTypeId = CInt(dr.Item("reinsurancetype_id"))
            StatusId = CInt(dr.Item("status_id"))
        End Sub

#End Region

#Region " Properties "

        Public Property ReinsuranceTypeId() As Int32
            Get
                Return m_ReinsuranceTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ReinsuranceTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Declared As Integer over an Int32 field; both names denote the same type, so no
        ''' conversion takes place.
        ''' </summary>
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
