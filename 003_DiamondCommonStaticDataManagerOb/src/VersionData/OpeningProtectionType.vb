' Holds a single OpeningProtectionTypeId in a data contract object built via GenericVersionObject
' from a DataRow or DataRowView, with the override below reading the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class OpeningProtectionType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region " Public Properties "
        <DataMember(Name:="OpeningProtectionTypeId")> _
        Private m_OpeningProtectionTypeId As Integer
        Public Property OpeningProtectionTypeId() As Integer
            Get
                Return Me.m_OpeningProtectionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_OpeningProtectionTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' A row without openingprotectiontype_id throws ArgumentException, and a DBNull value
        ''' throws InvalidCastException from CInt; other numeric types are converted to Integer.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            OpeningProtectionTypeId = CInt(dr("openingprotectiontype_id"))
        End Sub
    End Class
End Namespace
