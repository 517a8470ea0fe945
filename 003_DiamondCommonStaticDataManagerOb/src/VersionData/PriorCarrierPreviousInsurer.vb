' Carries only a previous insurer id on a GenericVersionObject. It reads the same
' previousinsurer_id column and uses the same DataMember name as PreviousInsurer, but has none of
' its other fields.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PriorCarrierPreviousInsurer : Inherits GenericVersionObject

    ''' <summary>
    ''' Serialized as PreviousInsurerId, the same key PreviousInsurer uses for its id.
    ''' </summary>
    <DataMember(Name:="PreviousInsurerId")> Private m_PreviousInsurerId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PreviousInsurerId = dr("previousinsurer_id")
    End Sub


#Region "Properties"
    Public Property PreviousInsurerId() As Integer
        Get
            Return m_PreviousInsurerId
        End Get
        Set(ByVal Value As Integer)
            m_PreviousInsurerId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
