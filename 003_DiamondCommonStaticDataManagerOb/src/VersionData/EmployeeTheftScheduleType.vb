' Represents an employee theft schedule type as a serializable versioned object whose single own
' field, an integer id, is filled from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EmployeeTheftScheduleType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized as EmployeeTheftScheduleTypeId; the property name happens to match, but only
        ''' this Name string governs the contract.
        ''' </summary>
        <DataMember(Name:="EmployeeTheftScheduleTypeId")> _
        Private m_EmployeeTheftScheduleTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The employeetheftscheduletype_id column is mandatory; a Long beyond Integer range throws
        ''' OverflowException during the CType conversion.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.EmployeeTheftScheduleTypeId = CType(dr("employeetheftscheduletype_id"), Integer)
        End Sub


        Public Property EmployeeTheftScheduleTypeId() As Integer
            Get
                Return m_EmployeeTheftScheduleTypeId
            End Get
            Set(ByVal value As Integer)
                m_EmployeeTheftScheduleTypeId = value
            End Set
        End Property

    End Class

End Namespace
