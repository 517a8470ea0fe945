' Turns one lookup row into a GenericVersionObject carrying an integer id, serialized under
' "RegisteredOwnerTypeId" and loaded through the base row constructors.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RegisteredOwnerType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RegisteredOwnerTypeId")> _
        Private m_RegisteredOwnerTypeId As Integer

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
        ''' Reads only this type's id column with an implicit Integer conversion, so DBNull throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RegisteredOwnerTypeId = dr.Item("registeredownertype_id")
        End Sub

        Public Property RegisteredOwnerTypeId() As Integer
            Get
                Return Me.m_RegisteredOwnerTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RegisteredOwnerTypeId = value
            End Set
        End Property
    End Class
End Namespace
