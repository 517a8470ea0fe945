' Turns one row into an AntiLockType object that can be serialized, holding a required id and an
' optional AcordCode. The DataRow and DataRowView constructors pass the row to
' GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AntiLockType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AntiLockTypeId")> Private m_AntiLockTypeId As Integer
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
            ' The id is required and converted implicitly, so a missing or DBNull column throws.
            AntiLockTypeId = dr("antilocktype_id")
            ' When acord_code is absent, AcordCode becomes String.Empty, and a present DBNull also
            ' becomes String.Empty. Callers can therefore compare the code without checking for
            ' Nothing.
            If (dr.Table.Columns.Contains("acord_code")) Then
                AcordCode = dr("acord_code").ToString
            Else
                AcordCode = String.Empty
            End If
        End Sub

        Public Property AntiLockTypeId() As Integer
            Get
                Return m_AntiLockTypeId
            End Get
            Set(ByVal value As Integer)
                m_AntiLockTypeId = value
            End Set
        End Property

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
