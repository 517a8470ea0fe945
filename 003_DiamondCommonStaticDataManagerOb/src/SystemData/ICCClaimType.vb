' Represents one ICC claim-type row. After the base class receives the row,
' LoadObjectSpecificFromDataRow sets the Integer id and also assigns Description from the dscr
' column itself.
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
    Public Class ICCClaimType : Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ICCClaimTypeId")> _
        Private m_ICCClaimTypeId As Integer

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
            ' A DataRow finds columns by name case-insensitively when there is no exact match. The
            ' mixed-case ICCClaimType_id therefore also finds a lowercase iccclaimtype_id column.
            ICCClaimTypeId = dr("ICCClaimType_id")
            ' This is assigned without ToString, so how a DBNull dscr is handled depends on the
            ' declared type of the inherited Description.
            Description = dr("dscr")
        End Sub

        Public Property ICCClaimTypeId() As Integer
            Get
                Return m_ICCClaimTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ICCClaimTypeId = Value
            End Set
        End Property

    End Class

End Namespace
