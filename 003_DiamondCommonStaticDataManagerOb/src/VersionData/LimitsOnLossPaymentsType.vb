' Carries a single integer id for a version-data lookup row, filling it from the
' limitsonlosspaymentstype_id column while GenericVersionObject handles construction.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LimitsOnLossPaymentsType
        Inherits GenericVersionObject

#Region "Member Variables"
        ''' <summary>
        ''' Serialized from the field itself under this contract name, and a message without the
        ''' element leaves it at 0.
        ''' </summary>
        <DataMember(Name:="LimitsOnLossPaymentsTypeId")> _
        Private m_LimitsOnLossPaymentsTypeId As Integer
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

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt throws on a DBNull value and rounds a fractional one to even, so 2.5 loads as
            ' 2.
            LimitsOnLossPaymentsTypeId = CInt(dr("limitsonlosspaymentstype_id"))
        End Sub
#End Region

        Public Property LimitsOnLossPaymentsTypeId() As Integer
            Get
                Return m_LimitsOnLossPaymentsTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LimitsOnLossPaymentsTypeId = Value
            End Set
        End Property

    End Class
End Namespace
