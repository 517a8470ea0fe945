' Messages for saving agency bill activity. The request carries a collection of AgencyBillActivity
' items, and the response returns a success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting

Namespace BillingService.SaveAgencyBillActivity

    <DataContract()>
    <KnownType(GetType(AgencyBillActivity))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' Initialized for requests built in code, and an empty collection is still written because
        ''' only Nothing counts as the default. The data contract serializer skips initializers on
        ''' received objects, so there the collection comes only from the message.
        ''' </summary>
        <DataMember(Name:="Activities", EmitDefaultValue:=False)>
        Private m_Activities As New InsCollection(Of AgencyBillActivity)

#End Region


#Region "Properties"


        ''' <summary>
        ''' Read-only: add activities to the existing collection instead of assigning a new one.
        ''' </summary>
        Public ReadOnly Property Activities() As InsCollection(Of AgencyBillActivity)

            Get
                Return m_Activities
            End Get

        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        ''' <summary>
        ''' False is omitted and read back as False, so a failed save and a missing flag look the
        ''' same.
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

    <MessageContract(WrapperName:="SaveAgencyBillActivity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAgencyBillActivity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
