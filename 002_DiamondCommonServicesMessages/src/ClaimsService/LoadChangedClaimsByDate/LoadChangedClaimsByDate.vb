' Defines the messages for loading the claims changed within a date range for a company. The
' request carries the start date, end date and company id, and the response returns the matching
' rows as one DataTable.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadChangedClaimsByDate

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' An unset date equals DateTime.MinValue, the DateTime default, so with EmitDefaultValue
        ''' off it is left out and the receiver reads DateTime.MinValue back. The class keeps both
        ''' dates as given and does not compare them.
        ''' </summary>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Private m_StartDate As DateTime

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As DateTime

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Int32

#Region "Public Properties"

        Public Property StartDate As DateTime
            Get
                Return m_StartDate
            End Get
            Set(value As DateTime)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate As DateTime
            Get
                Return m_EndDate
            End Get
            Set(value As DateTime)
                m_EndDate = value
            End Set
        End Property

        Public Property CompanyId As Int32
            Get
                Return m_CompanyId
            End Get
            Set(value As Int32)
                m_CompanyId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' DataTable serializes through its own IXmlSerializable support, and a Nothing table is
        ''' omitted.
        ''' </summary>
        <DataMember(Name:="Data", EmitDefaultValue:=False)>
        Private m_Data As DataTable

#Region "Public Properties"

        Public Property Data As DataTable
            Get
                Return m_Data
            End Get
            Set(value As DataTable)
                m_Data = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadChangedClaimsByDate.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadChangedClaimsByDate.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
