' Holds one predictive score group type record as a serializable data-contract object built on
' GenericVersionObject, adding only its integer id. The DataRow and DataRowView constructors pass
' the row to the base class, and the override below copies the id column into the property.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PredictiveScoreGroupType : Inherits GenericVersionObject

    <DataMember(Name:="PredictiveScoreGroupTypeId")> Private m_PredictiveScoreGroupTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    ''' <summary>
    ''' The column value converts implicitly from Object to Integer, so a DBNull or non-numeric
    ''' value throws InvalidCastException.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        PredictiveScoreGroupTypeId = dr("predictivescoregrouptype_id")
    End Sub


#Region "Properties"
    Public Property PredictiveScoreGroupTypeId() As Integer
        Get
            Return m_PredictiveScoreGroupTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PredictiveScoreGroupTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
