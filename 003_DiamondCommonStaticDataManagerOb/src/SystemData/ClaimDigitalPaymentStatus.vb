' Represents a digital payment status lookup row that carries an id and a text code, both
' serialized under their DataMember names. The base constructor receives the row, and the override
' reads the two columns specific to this type.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimDigitalPaymentStatus

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimDigitalPaymentStatusId")> _
        Private m_ClaimDigitalPaymentStatusId As Integer

        <DataMember(Name:="Code")> _
        Private m_Code As String


        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ClaimDigitalPaymentStatusId = dr("claimdigitalpaymentstatus_id")
            ' Code is assigned straight from the cell by implicit conversion, so a DBNull code
            ' throws InvalidCastException instead of becoming an empty string, as it does with the
            ' ToString reads in the other classes here.
            Code = dr("code")
        End Sub

        Public Property ClaimDigitalPaymentStatusId() As Integer
            Get
                Return m_ClaimDigitalPaymentStatusId
            End Get

            Set(ByVal value As Integer)
                m_ClaimDigitalPaymentStatusId = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get

            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

    End Class
End Namespace
