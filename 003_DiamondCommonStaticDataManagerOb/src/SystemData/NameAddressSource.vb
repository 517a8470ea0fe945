' Represents a name/address source row with its id and three address verification switches. The
' override copies them from a DataRow after the base constructor receives the row. All four
' columns are required, and the setters write the fields directly.
Imports System.Data
Imports System.Runtime.Serialization

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class NameAddressSource
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        ''' <summary>
        ''' The three flags are independent; no code here makes one depend on another.
        ''' </summary>
        <DataMember(Name:="NameAddressSourceId")> Private m_NameAddressSourceId As Integer
        <DataMember(Name:="EnableAddressVerificationAutomatic")> Private m_EnableAddressVerificationAutomatic As Boolean
        <DataMember(Name:="EnableAddressVerification")> Private m_EnableAddressVerification As Boolean
        <DataMember(Name:="EnableAddressVerificationRenewal")> Private m_EnableAddressVerificationRenewal As Boolean

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Passes the view's underlying DataRow, taking the same path as the DataRow constructor.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Each value goes through Visual Basic's implicit conversion. A Boolean column
            ' therefore accepts True/False, numbers or strings like "True", while DBNull or a
            ' missing column throws.
            NameAddressSourceId = dr("nameaddresssource_id")
            EnableAddressVerificationAutomatic = dr("enable_address_verification_automatic")
            EnableAddressVerification = dr("enable_address_verification")
            EnableAddressVerificationRenewal = dr("enable_address_verification_renewal")
        End Sub

#End Region

#Region "Public properties"

        ''' <summary>
        ''' The setter stores the id without validation.
        ''' </summary>
        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property

        Public Property EnableAddressVerificationAutomatic() As Boolean
            Get
                Return m_EnableAddressVerificationAutomatic
            End Get
            Set(ByVal value As Boolean)
                m_EnableAddressVerificationAutomatic = value
            End Set
        End Property

        Public Property EnableAddressVerification() As Boolean
            Get
                Return m_EnableAddressVerification
            End Get
            Set(ByVal value As Boolean)
                m_EnableAddressVerification = value
            End Set
        End Property

        Public Property EnableAddressVerificationRenewal() As Boolean
            Get
                Return m_EnableAddressVerificationRenewal
            End Get
            Set(ByVal value As Boolean)
                m_EnableAddressVerificationRenewal = value
            End Set
        End Property

#End Region

    End Class

End Namespace
