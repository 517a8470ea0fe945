' Turns one row into an AircraftUseType object that can be serialized, holding its required id and
' an optional use code. The DataRow and DataRowView constructors pass the row to
' GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AircraftUseType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AircraftUseTypeId")> Private m_AircraftUseTypeId As Integer
        <DataMember(Name:="AircraftUseCode")> Private m_AircraftUseCode As String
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
            ' The id is required and converted implicitly, so DBNull throws InvalidCastException.
            AircraftUseTypeId = dr("aircraftusetype_id")
            ' When use_code is absent, AircraftUseCode becomes String.Empty. A present DBNull also
            ' becomes String.Empty, so after a load the code is never Nothing.
            If (dr.Table.Columns.Contains("use_code")) Then
                AircraftUseCode = dr("use_code").ToString
            Else
                AircraftUseCode = String.Empty
            End If
        End Sub

        Public Property AircraftUseTypeId() As Integer
            Get
                Return m_AircraftUseTypeId
            End Get
            Set(ByVal value As Integer)
                m_AircraftUseTypeId = value
            End Set
        End Property

        Public Property AircraftUseCode() As String
            Get
                Return m_AircraftUseCode
            End Get
            Set(ByVal value As String)
                m_AircraftUseCode = value
            End Set
        End Property
    End Class
End Namespace
