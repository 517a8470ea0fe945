' Reference-data type for a digital payment transaction status: an integer id and a code string
' beside the inherited description, filled from a DataRow passed through the base constructors.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    Public Class DigitalPaymentTransactionStatus
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="DigitalPaymentTransactionStatusId")>
        Private m_DigitalPaymentTransactionStatusId As Integer
        ''' <summary>
        ''' Serialized under the plain name Code, with no type prefix.
        ''' </summary>
        <DataMember(Name:="Code")>
        Private m_Code As String
#End Region

#Region "Public Properties"
        Public Property DigitalPaymentTransactionStatusId() As Integer
            Get
                Return m_DigitalPaymentTransactionStatusId
            End Get
            Set(ByVal Value As Integer)
                m_DigitalPaymentTransactionStatusId = Value
            End Set
        End Property
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal Value As String)
                m_Code = Value
            End Set
        End Property

#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Both columns are assigned without ToString, so a null id or a null code raises an
        ''' InvalidCastException. A non-null code loads as its string form.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            DigitalPaymentTransactionStatusId = dr("digitalpaymenttransactionstatus_id")
            Code = dr("code")
        End Sub
    End Class
End Namespace
