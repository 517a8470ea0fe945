' Represents one ICC final-payment-indicator row. Construction passes the row to the base class,
' and the override reads the Integer id and writes the inherited Description from dscr.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ICCFinalPaymentIndicatorType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The contract exposes this field under ICCFinalPaymentIndicatorTypeId, while the public
        ''' property itself is not a data member.
        ''' </summary>
        <DataMember(Name:="ICCFinalPaymentIndicatorTypeId")> _
        Private m_ICCFinalPaymentIndicatorTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The column name is written in mixed case, and the DataRow lookup falls back to a
            ' case-insensitive match. A DBNull value throws InvalidCastException.
            ICCFinalPaymentIndicatorTypeId = dr("ICCFinalPaymentIndicatorType_id")
            ' No ToString here, unlike the code columns of sibling types, so the conversion
            ' follows Description's declared type.
            Description = dr("dscr")
        End Sub

        Public Property ICCFinalPaymentIndicatorTypeId() As Integer
            Get
                Return m_ICCFinalPaymentIndicatorTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ICCFinalPaymentIndicatorTypeId = Value
            End Set
        End Property

    End Class

End Namespace
