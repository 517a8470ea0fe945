' Messages for saving a BillToVersion. The request carries the version object, and the response
' reports success.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace BillingService.SaveBillTo

    ''' <summary>
    ''' Registers BillToVersion with the serializer as a type that may appear in this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(BillToVersion))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' Holds Nothing until assigned. A request sent without it omits the element, and the
        ''' receiver reads Nothing.
        ''' </summary>
        <DataMember(Name:="BillToVersion", EmitDefaultValue:=False)>
        Private m_BillToVersion As BillToVersion

#End Region


#Region "Properties"

        Public Property BillToVersion() As BillToVersion
            Get
                Return Me.m_BillToVersion
            End Get
            Set
                Me.m_BillToVersion = value
            End Set
        End Property

#End Region

    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        ''' <summary>
        ''' With EmitDefaultValue False, a False result is dropped from the message and read as
        ''' False by the caller.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region


#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="SaveBillTo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveBillTo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
