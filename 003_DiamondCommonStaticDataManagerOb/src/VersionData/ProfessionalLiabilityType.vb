' Holds a professional liability type as a serializable GenericVersionObject with a single integer
' id. The row-based constructors defer to the base class, and the override fills the id from
' professionalliabilitytype_id.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ProfessionalLiabilityType : Inherits GenericVersionObject

    ''' <summary>
    ''' Keeps its default of 0 when the object is created with the parameterless constructor and
    ''' never loaded or deserialized.
    ''' </summary>
    <DataMember(Name:="ProfessionalLiabilityTypeId")> Private m_ProfessionalLiabilityTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        ProfessionalLiabilityTypeId = dr("professionalliabilitytype_id")
    End Sub


#Region "Properties"
    Public Property ProfessionalLiabilityTypeId() As Integer
        Get
            Return m_ProfessionalLiabilityTypeId
        End Get
        Set(ByVal Value As Integer)
            m_ProfessionalLiabilityTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
