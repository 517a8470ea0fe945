' Defines the messages for saving one agency commission detail row on its own: RequestData carries
' a single AgencyCommissionDetail inside Request, and ResponseData reports the result as a Boolean
' inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveAgencyCommissionDetail
    <DataContract()>
    Public Class RequestData : Inherits Messages.RequestDataBase

        ''' <summary>
        ''' Created with the request, so callers can set fields on it directly without assigning a
        ''' new object first; assigning Nothing makes it drop out of the message.
        ''' </summary>
        <DataMember(Name:="AgencyCommissionDetail", EmitDefaultValue:=False)>
        Private m_AgencyCommissionDetail As New AgencyCommissionDetail


        Public Property AgencyCommissionDetail() As AgencyCommissionDetail
            Get
                Return m_AgencyCommissionDetail
            End Get
            Set(ByVal value As AgencyCommissionDetail)
                m_AgencyCommissionDetail = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' False matches the default and is not written, so an absent value reads as False on the
        ''' receiving side.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean


#End Region

#Region " Properties "

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal Value As Boolean)
                m_OperationSuccessful = Value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="SaveAgencyCommissionDetail.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SaveAgencyCommissionDetail.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
