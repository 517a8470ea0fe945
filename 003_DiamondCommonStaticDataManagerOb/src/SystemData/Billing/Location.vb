' Holds one billing location lookup row with an integer id and a status flag. Each constructor
' passes its row to GenericDescriptionSystemObject, and the LoadObjectSpecificFromDataRow override
' reads both values.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    ''' <summary>
    ''' The data contract is named BillingLocation rather than Location, so serialized data carries
    ''' that name whatever the class is called.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="BillingLocation")> _
    Public Class Location
        Inherits GenericDescriptionSystemObject
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#Region "Support"
        <DataMember(Name:="BillingLocationId")> Private m_BillingLocationId As Integer
        <DataMember(Name:="Status")> Private m_Status As Boolean


        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' CInt throws on DBNull, and a missing billinglocation_id column makes the row indexer
            ' raise ArgumentException.
            BillingLocationId = CInt(dr("billinglocation_id"))
            ' Convert.ToBoolean maps any non-zero status to True and throws InvalidCastException
            ' on DBNull.
            Status = Convert.ToBoolean(dr("status"))

        End Sub

#End Region
        Public Property BillingLocationId() As Integer
            Get
                Return m_BillingLocationId
            End Get
            Set(ByVal value As Integer)
                m_BillingLocationId = value
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                m_Status = value
            End Set
        End Property
    End Class


#End Region

End Namespace
