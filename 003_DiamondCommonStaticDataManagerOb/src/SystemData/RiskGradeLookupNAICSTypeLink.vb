' Holds one link between a NAICS type id and a risk grade lookup id, read from a data row or set
' through its properties, and carried by data-contract serialization along with the description
' fields of the base class.
Imports System.Runtime.Serialization

Namespace SystemData

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class RiskGradeLookupNAICSTypeLink
    Inherits GenericDescriptionSystemObject

    <DataMember(name:="NAICSTypeId")> Private m_NAICSTypeId As Integer
    <DataMember(name:="RiskGradeLookupId")> Private m_RiskGradeLookupId As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes the DataRowView itself to the base constructor, whereas the other classes here pass
    ''' drv.Row.
    ''' </summary>
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub

    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub

    ''' <summary>
    ''' CInt throws InvalidCastException when either column is DBNull, so both columns must hold a
    ''' value.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        NAICSTypeId = CInt(dr("naicstype_id"))
        RiskGradeLookupId = CInt(dr("riskgradelookup_id"))
    End Sub

    Public Property NAICSTypeId As Integer
        Get
            Return m_NAICSTypeId
        End Get
        Set(value As Integer)
            m_NAICSTypeId = value
        End Set
    End Property
    Public Property RiskGradeLookupId As Integer
        Get
            Return m_RiskGradeLookupId
        End Get
        Set(value As Integer)
            m_RiskGradeLookupId = value
        End Set
    End Property

End Class
End Namespace
