' Holds one extended-properties entry: an integer id and a DisplayOnUI flag kept as text, on top
' of the inherited description members. The data contract name is set to
' SystemDataExtendedProperties, so serialized instances use that name rather than the class name.
Imports System.Xml.Serialization



Namespace SystemData
    ''' <summary>
    ''' Defines the Database entity object ExtendedProperties.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="SystemDataExtendedProperties")> _
    Public Class ExtendedProperties : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="ExtendedPropertiesId")> _
        Private m_ExtendedPropertiesId As Integer
        <System.Runtime.Serialization.DataMember(name:="DisplayOnUI")> _
        Private m_DisplayOnUI As String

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
            ExtendedPropertiesId = CInt(dr("extendedproperties_id"))
            ' DisplayOnUI keeps the raw text of display_on_ui without parsing it as a Boolean, and
            ' ToString turns a DBNull cell into an empty string; the id above uses CInt, which
            ' raises on DBNull.
            DisplayOnUI = dr("display_on_ui").ToString
        End Sub

        Public Property ExtendedPropertiesId() As Integer
            Set(ByVal Value As Integer)
                m_ExtendedPropertiesId = Value
            End Set
            Get
                Return m_ExtendedPropertiesId
            End Get
        End Property


        Public Property DisplayOnUI() As String
            Set(ByVal Value As String)
                m_DisplayOnUI = Value
            End Set
            Get
                Return m_DisplayOnUI
            End Get
        End Property

    End Class
End Namespace
