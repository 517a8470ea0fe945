Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadReimbursement
    ''' <summary>
    ''' The RequestData for LoadReimbursement request
    ''' </summary>
    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' The wire name is "CompanyStateLobID". It is case-sensitive and does not match the
        ''' "CompanyStateLobId" used by LoadVersion. An Id of 0 is not written, so 0 and unset look
        ''' the same.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobID", EmitDefaultValue:=False)> Private m_CompanyStateLobID As Integer

#End Region

        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        Public Property CompanyStateLobID() As Integer
            Get
                Return m_CompanyStateLobID
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobID = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The ResponseData for LoadReimbursement response
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(CompanyStateLobReimbursement))>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This member goes on the wire as "Reimbursement", like the save and delete requests, but
        ''' here it holds a collection. When it is Nothing it is omitted, and the caller gets
        ''' Nothing, not an empty collection.
        ''' </summary>
        <DataMember(Name:="Reimbursement", EmitDefaultValue:=False)> Private m_Reimbursement As InsCollection(Of CompanyStateLobReimbursement)

#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub
#Region "Public Properties"

        Public Property Reimbursement() As InsCollection(Of CompanyStateLobReimbursement)
            Get
                Return m_Reimbursement
            End Get
            Set(ByVal value As InsCollection(Of CompanyStateLobReimbursement))
                m_Reimbursement = value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' These hooks run through their attributes. Each must remain a Sub with a single
        ''' StreamingContext parameter, or the serializer rejects the type. Code added here executes
        ''' on every send or receive of this reply.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Code to run before serialization.
        End Sub

        ' This method is invoked after serialization.
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Code to run after serialization.
        End Sub

        ' This method is invoked after deserialization.
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Code to run after deserialization.
        End Sub
    End Class

    ''' <summary>
    ''' Request for LoadReimbursement
    ''' </summary>
    <MessageContract(WrapperName:="LoadReimbursement.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the LoadReimbursement
    ''' </summary>
    <MessageContract(WrapperName:="LoadReimbursement.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
