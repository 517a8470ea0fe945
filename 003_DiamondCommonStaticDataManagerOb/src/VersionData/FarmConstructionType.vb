' Holds a farm construction type as a serializable versioned object whose own state is one integer
' id loaded from the farmconstructiontype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmConstructionType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Only this field carries DataMember, so the id is serialized once under
        ''' FarmConstructionTypeId.
        ''' </summary>
        <DataMember(Name:="FarmConstructionTypeId")> _
        Private m_FarmConstructionTypeId As Integer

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
        ''' A value of 2.5 in the column is rounded to even by CType, giving 2; a DBNull throws
        ''' rather than giving 0.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            FarmConstructionTypeId = CType(dr("farmconstructiontype_id"), Integer)
        End Sub


        Public Property FarmConstructionTypeId() As Integer
            Get
                Return m_FarmConstructionTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmConstructionTypeId = value
            End Set
        End Property


    End Class

End Namespace
