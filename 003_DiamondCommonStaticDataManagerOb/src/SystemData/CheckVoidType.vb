' Holds one check void type row as a serializable object with the base fields plus an integer id
' from checkvoidtype_id.
Imports System.Runtime.Serialization


Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class CheckVoidType
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' The row goes straight to the base constructor, and this class adds no checks of its own.
        ''' </summary>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A DBNull or non-numeric id throws InvalidCastException, while a numeric string such as
        ''' "7" converts to 7.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CheckVoidTypeId = dr("checkvoidtype_id")
        End Sub

        <DataMember(Name:="CheckVoidTypeId")> _
        Private m_CheckVoidTypeId As Integer
        ''' <summary>
        ''' get/set the checkvoidtype id
        ''' </summary>
        Public Property CheckVoidTypeId() As Integer
            Get
                Return m_CheckVoidTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CheckVoidTypeId = Value
            End Set
        End Property

    End Class
End Namespace
