' Carries an employer business type as a serializable versioned object with one integer id read
' from the employerbusinesstype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EmployerBusinessType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The setter does no checking, so zero or negative ids are stored as given, both when
        ''' loading and when set by callers.
        ''' </summary>
        <DataMember(Name:="EmployerBusinessTypeId")> _
        Private m_EmployerBusinessTypeId As Integer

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
        ''' The unqualified assignment goes through the property setter, which ends in
        ''' m_EmployerBusinessTypeId; a DBNull column throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            EmployerBusinessTypeId = CType(dr("employerbusinesstype_id"), Integer)
        End Sub

        Public Property EmployerBusinessTypeId() As Integer
            Get
                Return m_EmployerBusinessTypeId
            End Get
            Set(ByVal value As Integer)
                m_EmployerBusinessTypeId = value
            End Set
        End Property


    End Class

End Namespace
