' Reference-data type adding a DOI status id to the description held by
' GenericDescriptionSystemObject. Both data constructors pass a DataRow to the base.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class DOIStatus
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="DOIStatusId")>
        Private m_DOIStatusId As Integer
#End Region

#Region "Public Properties"
        Public Property DOIStatusId() As Integer
            Get
                Return m_DOIStatusId
            End Get
            Set(ByVal Value As Integer)
                m_DOIStatusId = Value
            End Set
        End Property
#End Region

#Region "Constructors"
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

        ''' <summary>
        ''' Reads only doistatus_id, through an implicit Integer conversion that throws an
        ''' InvalidCastException if the column is null.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            DOIStatusId = dr("doistatus_id")
        End Sub
    End Class
End Namespace
