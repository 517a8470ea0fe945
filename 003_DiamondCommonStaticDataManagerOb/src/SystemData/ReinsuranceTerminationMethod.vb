' Lookup entry for a reinsurance termination method that adds a single integer type id to
' GenericDescriptionSystemObject, read from the reinsuranceterminationmethodtype_id column.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReinsuranceTerminationMethod
        Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <DataMember(Name:="ReinsuranceTerminationMethodTypeId")> Private m_ReinsuranceTerminationMethodTypeId As Integer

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

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ' Assigns the field directly rather than through the
            ' ReinsuranceTerminationMethodTypeId setter. The result is the same while the setter
            ' only stores the value, but any logic added to the setter would not run on this path.
            ' CInt throws on a DBNull id.
            m_ReinsuranceTerminationMethodTypeId = CInt(dr("reinsuranceterminationmethodtype_id"))

        End Sub

#End Region

#Region " Public Properties "

        Public Property ReinsuranceTerminationMethodTypeId() As Integer
            Get
                Return m_ReinsuranceTerminationMethodTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ReinsuranceTerminationMethodTypeId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
