' Defines the request and response messages for deleting one agency commission record by its
' integer identifier. The request carries only the identifier, and the response carries a success
' flag and a text return value. The response's serialization callbacks leave blank text out of the
' message but keep Returnvalue non-Nothing in memory.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.DeleteAgencyCommission
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False an identifier of 0 is not written, and the receiver then
        ''' reads 0 as well.
        ''' </summary>
        <DataMember(Name:="AgencyCommissionId", EmitDefaultValue:=False)> _
        Private m_AgencyCommissionId As Integer

        Public Property AgencyCommissionId() As Integer
            Get
                Return m_AgencyCommissionId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyCommissionId = Value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Written only when it holds non-blank text, because OnSerializingMethod clears blank text
        ''' first.
        ''' </summary>
        <DataMember(Name:="Returnvalue", EmitDefaultValue:=False)> _
        Private m_Returnvalue As String
        ''' <summary>
        ''' False is omitted from the message and read back as False, so an absent flag means not
        ''' successful.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean

        Public Property Returnvalue As String
            Get
                Return m_Returnvalue
            End Get
            Set(ByVal Value As String)
                m_Returnvalue = Value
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
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text such as "  " is set to Nothing so the element is omitted rather
            ' than sent.
            If String.IsNullOrWhiteSpace(m_Returnvalue) Then
                m_Returnvalue = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and puts back an empty string, so callers never read Nothing; a
            ' cleared "  " comes back as "", not as the original spaces.
            If m_Returnvalue Is Nothing Then
                m_Returnvalue = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A missing element leaves the field Nothing after reading, and this turns it into an
            ' empty string.
            If m_Returnvalue Is Nothing Then
                m_Returnvalue = String.Empty
            End If
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteAgencyCommission.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteAgencyCommission.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
