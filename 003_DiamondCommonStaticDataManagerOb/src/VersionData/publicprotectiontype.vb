' Wraps one lookup row in a serializable GenericVersionObject with an added integer id.
' Construction from a DataRow or DataRowView goes through the base, and the override below
' supplies the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PublicProtectionType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="PublicProtectionTypeId")> _
        Private m_PublicProtectionTypeId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' "publicprotectiontype_id" must exist and hold a value that converts to Integer. A DBNull
        ''' value or a missing column raises an exception.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.PublicProtectionTypeId = dr.Item("publicprotectiontype_id")
        End Sub

        Public Property PublicProtectionTypeId() As Integer
            Get
                Return Me.m_PublicProtectionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_PublicProtectionTypeId = value
            End Set
        End Property
    End Class
End Namespace
