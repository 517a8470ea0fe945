' Turns one row into an AntiTheftType object that can be serialized, holding a required id and two
' optional codes. The DataRow and DataRowView constructors pass the row to GenericVersionObject.
' The two optional columns are checked separately, so a table may carry either, both or neither.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AntiTheftType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AntiTheftTypeId")> Private m_AntiTheftTypeId As Integer
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String
        <DataMember(Name:="InterfaceCode")> Private m_InterfaceCode As String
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
            AntiTheftTypeId = dr("antithefttype_id")
            ' An absent acord_code or a DBNull value gives String.Empty.
            If (dr.Table.Columns.Contains("acord_code")) Then
                AcordCode = dr("acord_code").ToString
            Else
                AcordCode = String.Empty
            End If
            ' interfacecode has no underscore, unlike acord_code. When it is absent or null,
            ' InterfaceCode becomes String.Empty, independent of the acord_code result.
            If (dr.Table.Columns.Contains("interfacecode")) Then
                InterfaceCode = dr("interfacecode").ToString
            Else
                InterfaceCode = String.Empty
            End If
        End Sub

        Public Property AntiTheftTypeId() As Integer
            Get
                Return m_AntiTheftTypeId
            End Get
            Set(ByVal value As Integer)
                m_AntiTheftTypeId = value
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
        Public Property InterfaceCode() As String
            Get
                Return m_InterfaceCode
            End Get
            Set(ByVal value As String)
                m_InterfaceCode = value
            End Set
        End Property
    End Class
End Namespace
