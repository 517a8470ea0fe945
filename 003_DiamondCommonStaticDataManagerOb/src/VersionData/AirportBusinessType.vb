' Holds an AirportBusinessType object that can be serialized, with an id read from a row and an
' AcordCode property. The DataRow and DataRowView constructors pass the row to
' GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AirportBusinessType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AirportBusinessTypeId")> Private m_AirportBusinessTypeId As Integer
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Only airportbusinesstype_id is read here, converted implicitly and required.
            ' AcordCode changes only through its property and is Nothing on a new instance.
            AirportBusinessTypeId = dr("airportbusinesstype_id")
        End Sub

        Public Property AirportBusinessTypeId() As Integer
            Get
                Return m_AirportBusinessTypeId
            End Get
            Set(ByVal value As Integer)
                m_AirportBusinessTypeId = value
            End Set
        End Property
        ''' <summary>
        ''' AcordCode is serialized under the name "AcordCode" whether or not it has been assigned.
        ''' </summary>
        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property
    End Class
End Namespace
