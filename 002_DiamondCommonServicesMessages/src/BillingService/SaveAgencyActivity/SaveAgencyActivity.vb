' Defines the SaveAgencyActivity messages: the request carries a collection of AgencyActivity
' items and the response carries a success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting

Namespace BillingService.SaveAgencyActivity

    ''' <summary>
    ''' Registers AgencyActivity with the serializer so it can handle the collection's element type.
    ''' </summary>
    <KnownType(GetType(AgencyActivity))>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Created when the object is constructed. The property below is read-only, so callers add
        ''' items to this instance instead of replacing it. An empty collection is not Nothing, so
        ''' it is still written.
        ''' </summary>
        <DataMember(Name:="Activities", EmitDefaultValue:=False)>
        Private m_Activities As New InsCollection(Of AgencyActivity)

        Public ReadOnly Property Activities() As InsCollection(Of AgencyActivity)
            Get
                Return m_Activities
            End Get
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveAgencyActivity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveAgencyActivity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
