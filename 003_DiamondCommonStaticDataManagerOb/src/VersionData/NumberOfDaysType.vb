' Holds a single NumberOfDaysTypeId in a data contract object; the constructors forward the row to
' GenericVersionObject and LoadObjectSpecificFromDataRow reads the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class NumberOfDaysType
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
        <DataMember(Name:="NumberOfDaysTypeId")> _
        Private m_NumberOfDaysTypeId As Integer
        Public Property NumberOfDaysTypeId() As Integer
            Get
                Return Me.m_NumberOfDaysTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_NumberOfDaysTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' numberofdaystype_id is required: an absent column raises ArgumentException and DBNull
        ''' raises InvalidCastException in CInt. The setter assigns directly, without
        ''' SetFieldValue2.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            NumberOfDaysTypeId = CInt(dr("numberofdaystype_id"))
        End Sub
    End Class
End Namespace
