' Holds an electronic stability type as a serializable versioned object whose own state is a
' single integer id loaded from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ElectronicStabilityType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract name ends in upper-case ID, unlike most sibling types, and serialized data
        ''' must match ElectronicStabilityTypeID exactly.
        ''' </summary>
        <DataMember(Name:="ElectronicStabilityTypeID")> _
        Private m_ElectronicStabilityTypeID As Integer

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
        ''' The column name mixes case, but DataRow lookup falls back to a case-insensitive match,
        ''' so a column named electronicstabilitytype_id is still found.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ElectronicStabilityTypeID = CType(dr("electronicstabilityType_id"), Integer)
        End Sub


        Public Property ElectronicStabilityTypeID() As Integer
            Get
                Return m_ElectronicStabilityTypeID
            End Get
            Set(ByVal value As Integer)
                m_ElectronicStabilityTypeID = value
            End Set
        End Property


    End Class

End Namespace
