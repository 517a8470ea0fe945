' Defines the messages for loading a single company: the request sends the company id and the
' response returns the Company record.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadIndividualCompany

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        ''' <summary>
        ''' A CompanyID of 0 is omitted on the wire and arrives as 0.
        ''' </summary>
        <DataMember(Name:="CompanyID", EmitDefaultValue:=False)>
        Private m_CompanyID As Integer

        Public Property CompanyID() As Integer
            Get
                Return m_CompanyID
            End Get
            Set(ByVal value As Integer)
                m_CompanyID = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

        ''' <summary>
        ''' An unset record travels as an absent element and is read back as Nothing.
        ''' </summary>
        <DataMember(Name:="CompanyRecord", EmitDefaultValue:=False)>
        Private m_CompanyRecord As Company

        Public Property CompanyRecord() As Company
            Get
                Return m_CompanyRecord
            End Get
            Set(ByVal value As Company)
                m_CompanyRecord = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The generic base classes carry the data objects; these subclasses only fix the wrapper
    ''' element names.
    ''' </summary>
    <MessageContract(WrapperName:="LoadIndividualCompany.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadIndividualCompany.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
