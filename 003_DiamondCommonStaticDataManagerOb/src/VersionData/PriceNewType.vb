Imports System.Runtime.Serialization

Namespace VersionData
''' <summary>
''' Wraps one integer identifier in a serializable, data-contract object derived from
''' GenericVersionObject. Its row-based constructors hand the row to the base class, and its
''' LoadObjectSpecificFromDataRow override copies the pricenewtype_id column into PriceNewTypeId.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class PriceNewType : Inherits GenericVersionObject

    ''' <summary>
    ''' The field itself is serialized under the contract name PriceNewTypeId, so renaming the field
    ''' does not change the serialized form.
    ''' </summary>
    <DataMember(Name:="PriceNewTypeId")> Private m_PriceNewTypeId As Integer

    Public Sub New()

    End Sub
    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        ' A DBNull or non-numeric pricenewtype_id throws during conversion to Integer. There is no
        ' fallback to 0.
        PriceNewTypeId = dr("pricenewtype_id")
    End Sub


#Region "Properties"
    Public Property PriceNewTypeId() As Integer
        Get
            Return m_PriceNewTypeId
        End Get
        Set(ByVal Value As Integer)
            m_PriceNewTypeId = Value
        End Set
    End Property

#End Region

End Class
End Namespace
