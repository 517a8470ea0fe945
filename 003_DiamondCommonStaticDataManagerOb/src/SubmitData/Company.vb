' Holds one company record, either loaded from a data row or filled in through its properties. The
' DataRow and DataRowView constructors pass the row to the base class.
' LoadObjectSpecificFromDataRow is the override that copies the company_id, commercial_name1,
' address_id and naic columns into the properties.
Namespace SubmitData
    <Serializable()>
    <Runtime.Serialization.DataContract(Name:="SubmitDataCompany", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Company
        Inherits SubmitDataObjectBase
        ''' <summary>
        ''' The data contract attributes sit on the private fields, not on the properties, so these
        ''' Name values fix the serialized names; renaming a property leaves the wire format
        ''' unchanged.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="CompanyId")> Private m_CompanyId As Integer
        <Runtime.Serialization.DataMember(Name:="CommercialName")> Private m_CommercialName As String
        <Runtime.Serialization.DataMember(Name:="AddressId")> Private m_AddressId As Integer
        <Runtime.Serialization.DataMember(Name:="Naic")> Private m_Naic As String

        Sub New()

        End Sub

        Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CompanyId = CType(dr("company_id"), Integer)
            ' ToString turns a DBNull name or naic into an empty string, whereas the two Integer
            ' columns make CType throw when they hold DBNull.
            CommercialName = dr("commercial_name1").ToString
            AddressId = CType(dr("address_id"), Integer)
            Naic = dr("naic").ToString
        End Sub

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

        Public Property CommercialName() As String
            Get
                Return m_CommercialName
            End Get
            Set(ByVal Value As String)
                m_CommercialName = Value
            End Set
        End Property

        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal Value As Integer)
                m_AddressId = Value
            End Set
        End Property

        Public Property Naic() As String
            Get
                Return m_Naic
            End Get
            Set(ByVal Value As String)
                m_Naic = Value
            End Set
        End Property

    End Class
End Namespace
