' Carries a preferred partner id on top of GenericVersionObject as a serializable data contract.
' The row-based constructors defer to the base class, and the override fills both the id and the
' inherited Description.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PreferredPartner : Inherits GenericVersionObject

    <DataMember(Name:="PreferredPartnerId")> Private m_PreferredPartnerId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PreferredPartnerId = dr("preferredpartner_id")
        ' ToString turns a DBNull description into an empty string instead of throwing, whereas a
        ' null id on the previous line throws on conversion.
        Description = dr("description").ToString
    End Sub


#Region "Properties"
    Public Property PreferredPartnerId() As Integer
        Get
            Return m_PreferredPartnerId
        End Get
        Set(ByVal Value As Integer)
            m_PreferredPartnerId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
