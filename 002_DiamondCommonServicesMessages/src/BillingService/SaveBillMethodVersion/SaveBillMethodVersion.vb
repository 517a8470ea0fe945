' Messages for saving a BillMethodVersion. The request carries one BillMethodVersion, and the
' response returns a success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace BillingService.SaveBillMethodVersion

    ''' <summary>
    ''' Registers BillMethodVersion with the serializer as a type that may appear in this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(BillMethodVersion))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' There is no lazy creation here, unlike the TransactionData and PayrollDeductionAccount
        ''' getters elsewhere. The property returns Nothing until a version is assigned, and Nothing
        ''' is not sent.
        ''' </summary>
        <DataMember(Name:="BillMethodVersion", EmitDefaultValue:=False)>
        Private m_BillMethodVersion As BillMethodVersion

#End Region
        
        Public Property BillMethodVersion() As BillMethodVersion
            Get
                Return Me.m_BillMethodVersion
            End Get
            Set
                Me.m_BillMethodVersion = value
            End Set
        End Property
             
    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        ''' <summary>
        ''' Success False is not written and arrives as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region
        
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property
        
    End Class

    <MessageContract(WrapperName:="SaveBillMethodVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveBillMethodVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
