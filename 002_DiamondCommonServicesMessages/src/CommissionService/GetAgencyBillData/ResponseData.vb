' Returns the matching AgencyBillCommission records as a collection with no lazy creation. A
' Nothing collection is left out of the message and arrives as Nothing, while an empty collection
' is sent as empty, so callers can see either.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Commission

Namespace CommissionService.GetAgencyBillData
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"

        <DataMember(Name:="AgencyBillData", EmitDefaultValue:=False)> _
        Private m_AgencyBillData As InsCollection(Of AgencyBillCommission)
        Public Property AgencyBillData() As InsCollection(Of AgencyBillCommission)
            Get
                Return m_AgencyBillData
            End Get
            Set(ByVal Value As InsCollection(Of AgencyBillCommission))
                m_AgencyBillData = Value
            End Set
        End Property

#End Region
    End Class
End Namespace
