' Holds an extent of protection type as a serializable versioned object whose own state is one
' integer id read from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExtentOfProtectionType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized as ExtentOfProtectionTypeId; only this field, not the property, is a data
        ''' member.
        ''' </summary>
        <DataMember(Name:="ExtentOfProtectionTypeId")> _
        Private m_ExtentOfProtectionTypeId As Integer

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
        ''' The column name is written in mixed case, but DataRow lookup falls back to a
        ''' case-insensitive match, so an all-lower-case column is still found; DBNull throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExtentOfProtectionTypeId = CType(dr("ExtentOfProtectionType_id"), Integer)
        End Sub

        Public Property ExtentOfProtectionTypeId() As Integer
            Get
                Return m_ExtentOfProtectionTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExtentOfProtectionTypeId = value
            End Set
        End Property


    End Class

End Namespace
