' Holds one elimination area type: a byte id and a text code added to the description members of
' GenericDescriptionSystemObject. Both row constructors give the base constructor a DataRow, and
' LoadObjectSpecificFromDataRow copies the two extra columns into the properties. Both fields are
' data members, so they are carried in the serialized form.
Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Represents an Elimination Area Type.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ElimAreaType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="ElimAreaTypeId")> _
        Private m_ElimAreaTypeId As Byte

        <System.Runtime.Serialization.DataMember(name:="code")> _
        Private m_code As String

        Sub New()
            MyBase.new()
        End Sub


        Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub


        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CByte raises InvalidCastException on DBNull and OverflowException for values outside
            ' 0 to 255, such as 300; the code below is read with ToString, so a null code becomes
            ' an empty string.
            ElimAreaTypeId = CByte(dr("elimAreatype_id"))
            Code = dr("code").ToString
        End Sub

        Public Property ElimAreaTypeId() As Byte
            Set(ByVal Value As Byte)
                m_ElimAreaTypeId = Value
            End Set
            Get
                Return m_ElimAreaTypeId
            End Get
        End Property

        Public Property Code() As String
            Set(ByVal Value As String)
                m_code = Value
            End Set
            Get
                Return m_code
            End Get
        End Property

    End Class
End Namespace
