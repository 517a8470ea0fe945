' Defines the request and response messages for deleting an agency commission detail, identified
' by a commission id and a detail type id. The response carries a text return value and a success
' flag. Three serialization callbacks keep a blank Returnvalue out of the message while presenting
' it as an empty string, never Nothing, to code on either side.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeleteAgencyCommissionDetail

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        <DataMember(Name:="AgencyCommissionId", EmitDefaultValue:=False)>
        Private m_AgencyCommissionId As Integer
        <DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)>
        Private m_AgencyCommissionDetailTypeId As Integer

        Public Property AgencyCommissionId() As Integer
            Get
                Return m_AgencyCommissionId
            End Get
            Set(ByVal value As Integer)
                m_AgencyCommissionId = value
            End Set
        End Property

        Public Property AgencyCommissionDetailTypeId() As Integer
            Get
                Return m_AgencyCommissionDetailTypeId
            End Get
            Set(ByVal value As Integer)
                m_AgencyCommissionDetailTypeId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

        <DataMember(Name:="Returnvalue", EmitDefaultValue:=False)>
        Private m_Returnvalue As String

        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property Returnvalue() As String
            Get
                Return m_Returnvalue
            End Get
            Set(ByVal value As String)
                m_Returnvalue = value
            End Set
        End Property

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before serialization: a null, empty or whitespace-only Returnvalue becomes
        ''' Nothing, so EmitDefaultValue False leaves the element out.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Returnvalue) Then
                m_Returnvalue = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Runs after serialization to undo the Nothing set above, so the sender's object reads as
        ''' an empty string again; a value of "  " therefore comes back as "", not as its original
        ''' spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Returnvalue Is Nothing Then
                m_Returnvalue = ""
            End If
        End Sub
        ''' <summary>
        ''' On the receiving side an omitted Returnvalue deserializes as Nothing; this turns it into
        ''' an empty string, so callers can use it without a null check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Returnvalue Is Nothing Then
                m_Returnvalue = ""
            End If
        End Sub

    End Class

    <MessageContract(WrapperName:="DeleteAgencyCommissionDetail.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteAgencyCommissionDetail.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
