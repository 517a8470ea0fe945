' Holds a current residence type id and an optional AcordCode string, both filled by the override
' from a DataRow. The constructors forward to GenericVersionObject.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CurrentResidenceType
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="CurrentResidenceTypeId")> _
    Private m_CurrentResidenceTypeId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="AcordCode")> _
    Private m_AcordCode As String

#Region " Public Constructors "
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

#Region " Public LoadObjectSpecificFromDataRow "
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        CurrentResidenceTypeId = dr("currentresidencetype_id")
        ' The column check lets rows from result sets without acord_code still load. Both a
        ' missing column and a DBNull value end up as String.Empty, because DBNull.ToString
        ' returns an empty string.
        If dr.Table.Columns.Contains("acord_code") Then
            AcordCode = dr("acord_code").ToString
        Else
            AcordCode = String.Empty
        End If

    End Sub
#End Region

#Region " Public Properties "
    Public Property CurrentResidenceTypeId() As Integer
        Get
            Return m_CurrentResidenceTypeId
        End Get
        Set(ByVal value As Integer)
            m_CurrentResidenceTypeId = value
        End Set
    End Property
    Public Property AcordCode() As String
        Get
            Return m_AcordCode
        End Get
        Set(ByVal value As String)
            m_AcordCode = value
        End Set
    End Property
#End Region

End Class
End Namespace
