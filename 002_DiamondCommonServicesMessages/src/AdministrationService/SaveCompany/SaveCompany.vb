' Defines the messages for a company save call. The request's data carries one Company object, and
' the response's data carries a success flag and an integer company id. The generic Request and
' Response bases wrap each under the "SaveCompany.Request" and "SaveCompany.Response" wrapper
' names. The serializer reads and writes the private fields by their DataMember names, so changing
' a Name value changes the wire format, while renaming a field or property does not.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.SaveCompany
    ''' <summary>
    ''' The RequestData for SaveCompany request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Administration.Company))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' Because EmitDefaultValue is False, a Nothing company is left out of the message, and the
        ''' receiver deserializes it as Nothing.
        ''' </summary>
        <DataMember(Name:="Company", EmitDefaultValue:=False)> Private m_Company As Global.Diamond.Common.Objects.Administration.Company
#End Region


        ''' <summary>
        ''' Inside this class the name Company resolves to this property, so the type is spelled
        ''' with Global to reach the Administration class.
        ''' </summary>
        Public Property Company() As Global.Diamond.Common.Objects.Administration.Company
            Get
                Return m_Company
            End Get
            Set(ByVal Value As Global.Diamond.Common.Objects.Administration.Company)
                m_Company = Value

            End Set
        End Property
        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

    End Class
    ''' <summary>
    ''' The ResponseData for SaveCompany response
    ''' </summary>
    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' A False flag is not written and reads back as False, so an omitted element and an
        ''' explicit False arrive the same.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' A CompanyId of zero is likewise omitted and reads back as zero.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer


#End Region

#Region "Public Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Request for SaveCompany
    ''' </summary>
    <MessageContract(WrapperName:="SaveCompany.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the SaveCompany
    ''' </summary>
    <MessageContract(WrapperName:="SaveCompany.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
