' Defines the message pair for deleting an agency by its numeric ID. A caller fills
' RequestData.AgencyID, wraps it in Request, and the service answers with Response, whose
' ResponseData carries a single success flag. Each DataMember sits on a private field, so the wire
' names come from the attributes and not from the property names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteAgency

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue off, an ID of 0 is left out of the message. The receiver then
        ''' keeps its own default of 0, so an ID of 0 and a missing ID look the same.
        ''' </summary>
        <DataMember(Name:="AgencyID", EmitDefaultValue:=False)> _
        Private m_AgencyID As Long
        Public Property AgencyID() As Long
            Get
                Return m_AgencyID
            End Get
            Set(ByVal value As Long)
                m_AgencyID = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
            m_AgencyID = Nothing
        End Sub


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteAgency.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteAgency.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
