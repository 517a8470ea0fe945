' Wraps a lookup row in a GenericVersionObject with one integer id. The class name says
' ReinstateFee, while the member, contract name and column all use ReinstatementFeeType.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReinstateFeeType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ReinstatementFeeTypeId")> _
        Private m_ReinstatementFeeTypeId As Integer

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
        ''' The column name is "reinstatementfeetype_id", not one built from the class name. DBNull
        ''' in it throws on conversion.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ReinstatementFeeTypeId = dr.Item("reinstatementfeetype_id")
        End Sub

        Public Property ReinstatementFeeTypeId() As Integer
            Get
                Return Me.m_ReinstatementFeeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ReinstatementFeeTypeId = value
            End Set
        End Property
    End Class
End Namespace
