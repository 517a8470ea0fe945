' Holds one foehn winds type: a byte id and a text code, added to the inherited description
' members. Both row constructors give the base a DataRow, and LoadObjectSpecificFromDataRow copies
' the two columns into the properties. Each property's field is serialized as a data member.
Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Represents a FoehnWinds Type.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FoehnWindsType : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FoehnWindsTypeId")> _
        Private m_FoehnWindsTypeId As Byte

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
            ' CByte raises InvalidCastException on DBNull and OverflowException outside 0 to 255,
            ' so an id of 256 cannot load.
            FoehnWindsTypeId = CByte(dr("foehnwindstype_id"))
            ' ToString turns a DBNull code into an empty string.
            Code = dr("code").ToString
        End Sub

        Public Property FoehnWindsTypeId() As Byte
            Set(ByVal Value As Byte)
                m_FoehnWindsTypeId = Value
            End Set
            Get
                Return m_FoehnWindsTypeId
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
