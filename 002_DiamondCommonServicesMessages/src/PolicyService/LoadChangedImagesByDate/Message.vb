Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.LoadChangedImagesByDate

#Region " Message Data "

#Region " RequestData "

    ''' <summary>
    ''' LoadChangedImagesByDate service request data contract.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
#Region " Fields "

        ''' <summary>
        ''' Start Date.
        ''' </summary>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Private m_StartDate As System.DateTime

        ''' <summary>
        ''' End Date.
        ''' </summary>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As System.DateTime

        ''' <summary>
        ''' Company Id.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' Start Date.
        ''' </summary>
        Public Property StartDate() As Date
            Get
                ' An unset date is DateTime.MinValue. EmitDefaultValue False drops that value and
                ' the receiver reads MinValue again, so MinValue cannot be sent as a real bound.
                Return Me.m_StartDate
            End Get
            Set(value As Date)
                ' Kind is kept as given. The serializer writes Utc and Local values with zone
                ' information and Unspecified values without it, so the receiver may see the same
                ' instant with a different Kind.
                Me.m_StartDate = value
            End Set
        End Property

        ''' <summary>
        ''' End Date.
        ''' </summary>
        Public Property EndDate() As Date
            Get
                Return Me.m_EndDate
            End Get
            Set(value As Date)
                Me.m_EndDate = value
            End Set
        End Property

        ''' <summary>
        ''' Company Id.
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                ' CompanyId 0 is omitted and arrives as 0.
                Return Me.m_CompanyId
            End Get
            Set(value As Integer)
                Me.m_CompanyId = value
            End Set
        End Property
#End Region

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' LoadChangedImagesByDate service response data.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' Data Table from the database
        ''' </summary>
        <DataMember(Name:="Data", EmitDefaultValue:=False)>
        Private m_Data As System.Data.DataTable

#End Region

#Region " Properties "

        ''' <summary>
        ''' The Data Table from the database.
        ''' </summary>
        Public Property Data() As System.Data.DataTable
            Get
                ' Nothing is omitted and arrives as Nothing. A table that is sent needs a
                ' non-empty TableName, or DataTable serialization fails.
                Return Me.m_Data
            End Get
            Set(value As System.Data.DataTable)
                Me.m_Data = value
            End Set
        End Property

#End Region

    End Class

#End Region

#End Region

#Region " Request / Response "

    ''' <summary>
    ''' LoadChangedImagesByDate request.
    ''' </summary>
    <MessageContract(WrapperName:="LoadChangedImagesByDate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' LoadChangedImagesByDate response.
    ''' </summary>
    <MessageContract(WrapperName:="LoadChangedImagesByDate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
