' Holds a company-shaped record (company id, commercial name, address id and naic) under property
' names that mirror the column names. The constructors forward to the base class, and
' LoadObjectSpecificFromDataRow reads the four columns. The data contract names are the snake_case
' column names, so the serialized form differs from Company's even though the data is the same.
Namespace SubmitData
    <Serializable()> _
    <Runtime.Serialization.DataContract(Name:="SubmitDataUser", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class User
        Inherits SubmitDataObjectBase


#Region " Member Variables "

        <Runtime.Serialization.DataMember(Name:="company_id")> Private m_company_id As Integer
        <Runtime.Serialization.DataMember(Name:="commercial_name1")> Private m_commercial_name1 As String
        <Runtime.Serialization.DataMember(Name:="address_id")> Private m_address_id As Integer
        <Runtime.Serialization.DataMember(Name:="naic")> Private m_naic As String
#End Region

#Region " Constructors "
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

#Region " Overridables "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' The columns are read in a different order from the field declarations; each
            ' assignment is independent, so the order only decides which failing column stops the
            ' load first.
            address_id = CType(dr("address_id"), Integer)
            ' CType to String throws InvalidCastException on DBNull, so a null commercial_name1 or
            ' naic stops the load instead of becoming an empty string as it does in Company.
            commercial_name1 = CType(dr("commercial_name1"), String)
            company_id = CType(dr("company_id"), Integer)
            naic = CType(dr("naic"), String)

        End Sub

#End Region

#Region " Properties "

        Public Property company_id() As Integer
            Get
                Return m_company_id
            End Get
            Set(ByVal Value As Integer)
                m_company_id = Value
            End Set
        End Property

        Public Property commercial_name1() As String
            Get
                Return m_commercial_name1
            End Get
            Set(ByVal Value As String)
                m_commercial_name1 = Value
            End Set
        End Property

        Public Property address_id() As Integer
            Get
                Return m_address_id
            End Get
            Set(ByVal Value As Integer)
                m_address_id = Value
            End Set
        End Property

        Public Property naic() As String
            Get
                Return m_naic
            End Get
            Set(ByVal Value As String)
                m_naic = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
