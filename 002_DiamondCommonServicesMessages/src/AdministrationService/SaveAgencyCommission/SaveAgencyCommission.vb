' Defines the messages for saving an agency commission together with its detail rows. RequestData
' carries one AgencyCommission and a collection of AgencyCommissionDetail items in a single
' Request, and ResponseData reports the result as a Boolean inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveAgencyCommission
    <DataContract()>
    Public Class RequestData : Inherits Messages.RequestDataBase
        ''' <summary>
        ''' Starts as a new, empty AgencyCommission, so the property returns Nothing only if a
        ''' caller assigns Nothing; in that case the member is omitted from the message.
        ''' </summary>
        <DataMember(Name:="AgencyCommission", EmitDefaultValue:=False)>
        Private m_AgencyCommission As New AgencyCommission


        ''' <summary>
        ''' Sent alongside the header record in the same request; an empty collection is still an
        ''' object, not Nothing, and so it is written.
        ''' </summary>
        <DataMember(Name:="AgencyCommissionDetails", EmitDefaultValue:=False)>
        Private m_AgencyCommissionDetails As New InsCollection(Of AgencyCommissionDetail)

        Public Property AgencyCommission() As AgencyCommission
            Get
                Return m_AgencyCommission
            End Get
            Set(ByVal value As AgencyCommission)
                m_AgencyCommission = value
            End Set
        End Property

        Public Property AgencyCommissionDetails() As InsCollection(Of AgencyCommissionDetail)
            Get
                Return m_AgencyCommissionDetails
            End Get
            Set(ByVal value As InsCollection(Of AgencyCommissionDetail))
                m_AgencyCommissionDetails = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' Only True is written to the message; an omitted value is read back as False.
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

    <MessageContract(WrapperName:="SaveAgencyCommission.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SaveAgencyCommission.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
