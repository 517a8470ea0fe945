' Wraps one buffer type row as a serializable object with the base fields, a Byte id from
' buffertype_id and a string code.
Imports System.Runtime.Serialization


Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class BufferType
        Inherits GenericDescriptionSystemObject


        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The id narrows to Byte, so values 0 through 255 load while a stored value of 300
            ' throws OverflowException.
            BuffertypeId = dr("buffertype_id")
            ' ToString is called on the column value itself, so a DBNull code loads without
            ' throwing, unlike the id.
            Code = dr("code").ToString
        End Sub

        <DataMember(Name:="BuffertypeId")> _
        Private m_BuffertypeId As Byte
        ''' <summary>
        ''' get/set the buffertype id
        ''' </summary>
        Public Property BuffertypeId() As Byte
            Get
                Return m_BuffertypeId
            End Get
            Set(ByVal Value As Byte)
                m_BuffertypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' This field is serialized under the lowercase name code, unlike the PascalCase names
        ''' elsewhere, so renaming it changes the contract.
        ''' </summary>
        <DataMember(Name:="code")> _
        Private m_code As String
        ''' <summary>
        ''' get/set the code.
        ''' </summary>
        Public Property Code() As String
            Get
                Return m_code
            End Get
            Set(ByVal Value As String)
                m_code = Value
            End Set
        End Property

    End Class
End Namespace
