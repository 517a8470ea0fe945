' Extends the SOAP attribute mapping with a read-only direction flag that is set by the
' constructors and read through Direction.
Namespace Attributes
    Public Class SoapSelectiveAttributeAttribute
        Inherits System.Xml.Serialization.SoapAttributeAttribute

        ' sets the Flag object
        Public Enum DirectionFlag
            ''' <summary>
            ''' The serialized values differ from the numeric ones: In is 0 but written as "1", and
            ''' Out is 1 but written as "2".
            ''' </summary>
            <System.Runtime.Serialization.EnumMember(Value:="1")>
            [In] = 0
            <System.Runtime.Serialization.EnumMember(Value:="2")>
            Out = 1
        End Enum

        Private m_direction As DirectionFlag

        ''' <summary>
        ''' Leaves the direction at its default of 0, which is In.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal d As DirectionFlag)
            MyBase.New()
            m_direction = d
        End Sub

        Public Sub New(ByVal nodeName As String, ByVal d As DirectionFlag)
            MyBase.New(nodeName)
            m_direction = d
        End Sub

        Public ReadOnly Property Direction() As DirectionFlag
            Get
                Return m_direction
            End Get
        End Property
    End Class
End Namespace
