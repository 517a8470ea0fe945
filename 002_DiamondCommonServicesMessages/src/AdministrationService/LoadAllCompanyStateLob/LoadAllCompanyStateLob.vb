' Request and response pair for loading the company-state-LOB records tied to one CompanyId.
' RequestData carries the ID, and ResponseData returns items of the Accounting CompanyStateLob
' type. The Global-qualified path pins the element type to the Accounting namespace even though
' Administration is also imported.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAllCompanyStateLob

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A CompanyId of 0 is left out of the message entirely, and the receiver reads it back as
        ''' the Integer default of 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadAllCompanyStateLob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Accounting.CompanyStateLob))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The As New initializer covers responses built in code. A deserialized response that
        ''' lacked this member holds Nothing, since the serializer skips field initializers.
        ''' </summary>
        <DataMember(Name:="AllCompanyStateLob", EmitDefaultValue:=False)>
        Private m_AllCompanyStateLob As New InsCollection(Of Global.Diamond.Common.Objects.Accounting.CompanyStateLob)
        Public Property AllCompanyStateLob() As InsCollection(Of Global.Diamond.Common.Objects.Accounting.CompanyStateLob)
            Get
                Return m_AllCompanyStateLob
            End Get
            Set(ByVal value As InsCollection(Of Global.Diamond.Common.Objects.Accounting.CompanyStateLob))
                m_AllCompanyStateLob = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadAllCompanyStateLob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
