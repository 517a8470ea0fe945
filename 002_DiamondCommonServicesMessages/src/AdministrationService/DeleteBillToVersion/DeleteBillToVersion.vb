' Defines the wire messages for one operation. The request carries a single integer named
' BillToVersionId, and the response carries a Boolean Success flag. The Request and Response
' classes wrap these payloads under named SOAP body elements.
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace AdministrationService.DeleteBillToVersion
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' With EmitDefaultValue off, an id of 0 is left out of the message, and the receiver reads
        ''' it back as 0.
        ''' </summary>
        <DataMember(Name:="BillToVersionId", EmitDefaultValue:=False)>
        Private m_BillToVersionId As Integer

        Public Property BillToVersionId() As Integer
            Get
                Return m_BillToVersionId
            End Get
            Set(ByVal value As Integer)
                m_BillToVersionId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' False is never written, so an omitted Success and an explicit False arrive the same way.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteBillToVersion.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteBillToVersion.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
