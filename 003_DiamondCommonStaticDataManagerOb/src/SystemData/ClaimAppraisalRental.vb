' Wraps one claim appraisal rental row as a serializable object with the base fields plus an
' integer id from claimappraisalrental_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class ClaimAppraisalRental
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Only the id column is read. If it is missing, the row indexer throws ArgumentException,
        ''' and if it is DBNull, the conversion throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimAppraisalRentalId = dr("claimappraisalrental_id")
        End Sub

        ''' <summary>
        ''' This field is serialized as ClaimAppraisalRentalId and defaults to 0 when the object is
        ''' built without a row.
        ''' </summary>
        <DataMember(Name:="ClaimAppraisalRentalId")> _
        Private m_ClaimAppraisalRentalId As Integer
        ''' <summary>
        ''' get/set the claimappraisalrental id
        ''' </summary>
        Public Property ClaimAppraisalRentalId() As Integer
            Get
                Return m_ClaimAppraisalRentalId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimAppraisalRentalId = Value
            End Set
        End Property


    End Class
End Namespace
