' Defines the LoadCompany messages: a request with no members of its own, and a response that
' returns company data as a DataTable.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace CheckService.LoadCompany

#Region " Request Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
    End Class
#End Region

#Region " Response Data "
    ''' <summary>
    ''' Unlike the collection responses, the DataTable has no lazy creation. When it is omitted from
    ''' the payload the property returns Nothing, so callers must check for it.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LoadCompanyDataTable", EmitDefaultValue:=False)> Private m_LoadCompanyDataTable As DataTable
#Region " Public Properties "
        ' Public Properties
        Public Property LoadCompanyDataTable() As DataTable
            Get
                Return m_LoadCompanyDataTable
            End Get
            Set(ByVal Value As DataTable)
                m_LoadCompanyDataTable = Value
            End Set
        End Property
#End Region
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="LoadCompany.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="LoadCompany.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
