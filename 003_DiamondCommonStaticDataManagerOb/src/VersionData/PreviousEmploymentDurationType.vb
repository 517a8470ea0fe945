' Holds a previous employment duration type as a serializable GenericVersionObject with a single
' integer id. The row constructors defer to the base class, and the override copies
' previousemploymentdurationtype_id into the id property.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PreviousEmploymentDurationType : Inherits GenericVersionObject

    ''' <summary>
    ''' Stays 0 when the object is built with the parameterless constructor, until it is set or
    ''' deserialized.
    ''' </summary>
    <DataMember(Name:="PreviousEmploymentDurationTypeId")> Private m_PreviousEmploymentDurationTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PreviousEmploymentDurationTypeId = dr("previousemploymentdurationtype_id")
    End Sub


#Region "Properties"
    Public Property PreviousEmploymentDurationTypeId() As Integer
        Get
            Return m_PreviousEmploymentDurationTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PreviousEmploymentDurationTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
