' Represents a professional type lookup entry as a GenericVersionObject data contract whose only
' own field is an integer id read from professionaltype_id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ProfessionalType : Inherits GenericVersionObject

    ''' <summary>
    ''' Serialized under the DataMember name ProfessionalTypeId; changing that string changes the
    ''' serialized contract.
    ''' </summary>
    <DataMember(Name:="ProfessionalTypeId")> Private m_ProfessionalTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        ProfessionalTypeId = dr("professionaltype_id")
    End Sub


#Region "Properties"
    Public Property ProfessionalTypeId() As Integer
        Get
            Return m_ProfessionalTypeId
        End Get
        Set(ByVal Value As Integer)
            m_ProfessionalTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
