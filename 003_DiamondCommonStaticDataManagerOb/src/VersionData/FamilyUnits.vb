' Holds a family units entry as a serializable versioned object whose only own value is an integer
' id read from the familyunits_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FamilyUnits
        Inherits GenericVersionObject

        ''' <summary>
        ''' The id remains 0 after the parameterless constructor, and the setter accepts any
        ''' integer.
        ''' </summary>
        <DataMember(Name:="FamilyUnitsId")> _
        Private m_FamilyUnitsId As Integer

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
        ''' Assigns through the property setter; a DBNull value throws InvalidCastException, and a
        ''' string "2" converts to 2.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            FamilyUnitsId = CType(dr("familyunits_id"), Integer)
        End Sub

        Public Property FamilyUnitsId() As Integer
            Get
                Return m_FamilyUnitsId
            End Get
            Set(ByVal value As Integer)
                m_FamilyUnitsId = value
            End Set
        End Property


    End Class

End Namespace
