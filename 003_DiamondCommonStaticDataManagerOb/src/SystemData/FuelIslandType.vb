' Holds a fuel island type's Byte id and code text, read from a data row. All three constructors
' end in the base constructor, and the override fills both properties from the row.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()>
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")>
    Public Class FuelIslandType
        Inherits GenericDescriptionSystemObject

#Region " Constructors "
        Public Sub New()
            MyBase.new()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The Byte conversion accepts only 0 to 255, so an id of 256 raises OverflowException.
            ' DBNull raises InvalidCastException.
            Me.FuelIslandTypeId = CType(dr("fuelislandtype_id"), Byte)
            ' ToString turns a DBNull code into an empty string rather than Nothing.
            Me.Code = dr("code").ToString
        End Sub

        ' Properties
        <DataMember(Name:="FuelIslandTypeId")>
        Private m_FuelIslandTypeId As Byte

        Public Property FuelIslandTypeId() As Byte
            Get
                Return Me.m_FuelIslandTypeId
            End Get
            Set(value As Byte)
                Me.m_FuelIslandTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized under the lowercase name code, which clients must match exactly.
        ''' </summary>
        <DataMember(Name:="code")>
        Private m_code As String

        Public Property Code() As String
            Get
                Return Me.m_code
            End Get
            Set(value As String)
                Me.m_code = value
            End Set
        End Property

    End Class
End Namespace
